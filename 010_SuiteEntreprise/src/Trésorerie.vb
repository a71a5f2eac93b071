' Loads the data behind the bank reconciliation screen. It reads operation groups, rules, company
' bank domiciliations and currencies, then forecast and received entries from the ECRITURE table.
' Each entry row is enriched with bank, company, decimal count and group label before it is bound
' to one of two grids. LoadRapprochementBancaire runs these steps in order: the domiciliation and
' currency views must be filled before entries are read, because every entry row is looked up in
' them. Module-level fields hold the shared state, namely the EcritureRapprochee lists, the
' DataViews bound to the grids and the display flags read when grouping is rebuilt.
Imports DevExpress.XtraNavBar
Imports TurboDLL
Imports TurboDLL.TurboDLL.XML

Partial Module Trésorerie


#Region "Déclaration des variables"
    ''' <summary>
    ''' Table of paired entries, with received and forecast columns side by side. Its columns are
    ''' created by InitialisationTableOperationEffectuee, and LoadRapprochementBancaire disposes it
    ''' at the start of each load.
    ''' </summary>
    Private dtOperationsEffectuees As DataTable
    ''' <summary>
    ''' Rebuilt by RecupererLesGroupesOperations. Each entry pairs a group label with a string of
    ''' quoted operation codes, which the entry loops search by substring to label each row.
    ''' </summary>
    Private listGroupesOperation As New List(Of GroupeOperation)
    ''' <summary>
    ''' Replaced as a whole by RecupererLesRegles, so InitialisationThreadRapprochement hands over
    ''' whichever list is current when it is called.
    ''' </summary>
    Private listRegles As New List(Of Regle)

    Private ptPortefeuilleCourant As PortefeuilleExcedent
    Private dvListeComptePivot As DataView

    Public Treso_RowFilterBackup_Realisees As String = String.Empty
    Public Treso_RowFilterBackup_Previsionnelles As String = String.Empty

    ''' <summary>
    ''' Both views stay Nothing until their fetch succeeds. Each is recreated on every fetch, sorted
    ''' by ECR_NUM, and bound to its grid.
    ''' </summary>
    Private DataViewEcriturePrev As DataView = Nothing
    Private DataViewEcritureRecue As DataView = Nothing
#End Region

    ''' <summary>
    ''' Filled in step with the grid tables, but only with rows whose EcritureRapprochee reports
    ''' IsConstruiteDepuisUneTable, so a list can hold fewer items than its table has rows.
    ''' </summary>
    Private listEcritureRealisee As New List(Of EcritureRapprochee)
    Private listEcriturePrevisionelle As New List(Of EcritureRapprochee)
    Private blnAfficherRapproAutomatique As Boolean = False
    ''' <summary>
    ''' The two grouping flags are read by RegroupementEcriturePrev to decide which columns become
    ''' group levels.
    ''' </summary>
    Private blnRegroupementParCompte As Boolean = False
    ''' <summary>
    ''' Passed to RecupererEcrituresIntegrees; when True, received entries already flagged
    ''' PASSE_DANS_RAPPRO are loaded as well.
    ''' </summary>
    Private blnAfficherTouteEcriture As Boolean = False
    Private blnRegroupementParOperation As Boolean = False

    Private fenetreRapprochementAvecFocus As FenetreRapprochement = FenetreRapprochement.EcritureRecue
    Private listDOS_CODE As New List(Of String)

    Private ptCursorOnControl As New Point
    Private intCurrentRowHandle As Integer = -1 ' Enregistrer la derniere ligne cliquée (pour faire du multiselection)
    Private strLettrageCourant As String = ""

    Private blnEcritureDeplaceeAJ As Boolean = False

    Private strSocCodeSelectionne As String = Nothing
    Private strDosCodeSelectionne As String = Nothing

    Private blnRapproNeedStatusBarRefresh As Boolean = False
    Private blnRegroupementCompteAfficherNbEcriture As Boolean = False
    Private blnRegroupementCompteAfficherMontant As Boolean = False
    Private blnRegroupementOperationAfficherNbEcriture As Boolean = False
    Private blnRegroupementOperationAfficherMontant As Boolean = False
    Private dvGroupeDeCompte As DataView = Nothing
    Private dvNomGroupe As DataView = Nothing
    Private dvVirementsEquilibrage As DataView = Nothing
    Private strTypeDeGroupe As String = "-TOUS-"
    Private blnGroupeAvecOperation As Boolean = False
    Private blnGroupeAvecSoldeSousPiedCompte As Boolean = False
    Private blnProblemeGeneration As Boolean = False
    ''' <summary>
    ''' Bound -1 gives zero-length arrays rather than Nothing, so Length can be read or the arrays
    ''' looped over without a null check.
    ''' </summary>
    Private strFileNamesGeneres As IdFile() = New IdFile(-1) {}
    Private strFileNamesSave As String() = New String(-1) {}
    Private blnRemiseCree As Boolean = False
    Private intIndiceRemise As Integer = 0
    Private intLastRowHandle As Integer = -1
    Private dtDataTableHistorique As DataTable = Nothing
    Private dvPlacementExcedent As DataView = Nothing
    Private dvOPCVM As DataView = Nothing
    Private dvDAT As DataView = Nothing
    Private dvHistoriquePlacementExcedent As DataView = Nothing
    Private dvHistoriqueDat As DataView = Nothing
    Private dvHistoriqueOPCVM As DataView = Nothing
    Private blnPremierAccesHistoriquePlacementExcedent As Boolean = True
    ''' <summary>
    ''' Set for the duration of LoadRapprochementBancaire so that a nested call returns at once
    ''' instead of reloading mid-load.
    ''' </summary>
    Private blnLoading As Boolean = False

    ''' <summary>
    ''' Builds a worker from the current rule, entry and group lists plus a copy of each grid table,
    ''' so the worker sorts and reads its own DataTables by ECR_NUM. If either view is still
    ''' Nothing, the dereference throws and Nothing is returned, so callers must test the result.
    ''' </summary>
    Public Function InitialisationThreadRapprochement() As ThreadRapprochementEcriture
        Try
            Return (New ThreadRapprochementEcriture(listRegles, listEcritureRealisee, listEcriturePrevisionelle, listGroupesOperation,
                                                    New DataView(DataViewEcritureRecue.Table.Copy(), "", "ECR_NUM ASC", DataViewRowState.CurrentRows),
                                                    New DataView(DataViewEcriturePrev.Table.Copy(), "", "ECR_NUM ASC", DataViewRowState.CurrentRows), False))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Every column is added by name only, which gives it the String type, so values stored here
    ''' are kept as text. The ECR_REL_ columns describe the received entry, the ECR_PREV_ columns
    ''' the forecast entry, and LETTRAGE holds the match letter.
    ''' </summary>
    Public Sub InitialisationTableOperationEffectuee()
        dtOperationsEffectuees = New DataTable

        ' Du DataGrid ecrituresRealisees
        dtOperationsEffectuees.Columns.Add("ECR_REL_NUM")
        dtOperationsEffectuees.Columns.Add("ECR_REL_DOS_CODE")
        dtOperationsEffectuees.Columns.Add("ECR_REL_DATE_OPE")
        dtOperationsEffectuees.Columns.Add("ECR_REL_DATE_VAL")
        dtOperationsEffectuees.Columns.Add("ECR_REL_CODEOPE")
        dtOperationsEffectuees.Columns.Add("ECR_REL_MONTANT_TRANSMIS")
        dtOperationsEffectuees.Columns.Add("ECR_REL_LIBELLE")
        dtOperationsEffectuees.Columns.Add("ECR_REL_REF")
        dtOperationsEffectuees.Columns.Add("ECR_REL_NUMPIECE")
        dtOperationsEffectuees.Columns.Add("ECR_REL_COMPL")
        dtOperationsEffectuees.Columns.Add("ECR_REL_GROUPE_OPE")

        ' Du groupe box EcrituresPrevisionelles
        dtOperationsEffectuees.Columns.Add("ECR_PREV_NUM")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_DOS_CODE")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_DATE_OPE")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_DATE_VAL")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_CODEOPE")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_MONTANT_TRANSMIS")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_LIBELLE")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_REF")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_NUMPIECE")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_COMPL")
        dtOperationsEffectuees.Columns.Add("ECR_PREV_GROUPE_OPE")

        dtOperationsEffectuees.Columns.Add("LETTRAGE")

    End Sub

    ''' <summary>
    ''' Blanks every received-side detail label so that no value from a previous selection stays on
    ''' screen.
    ''' </summary>
    Public Sub InitialisationDesDetailsDesEcrituresRealisees()
        Details.lbl_Tresorerie_Rapprochement_DateValeurRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_MontantRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_NumPieceRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_ReferenceRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_CodeInterbancaireRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_LibelleRel_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_InfoComplRel_Value.Text = ""
    End Sub

    ''' <summary>
    ''' Forecast-side counterpart of the method above, blanking the same set of detail labels.
    ''' </summary>
    Public Sub InitialisationDesDetailsDesEcrituresPrevisionelles()
        Details.lbl_Tresorerie_Rapprochement_DateValeurPrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_MontantPrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_NumPiecePrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_ReferencePrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_CodeInterbancairePrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_LibellePrev_Value.Text = ""
        Details.lbl_Tresorerie_Rapprochement_InfoComplPrev_Value.Text = ""
    End Sub

    ''' <summary>
    ''' intTypeRecup picks which grids reload. With 0 or 1 both are fetched, with 2 only forecasts
    ''' are, and any other value refetches neither. Reference data and grouping are refreshed in
    ''' every case.
    ''' </summary>
    Public Sub LoadRapprochementBancaire(Optional ByVal intTypeRecup As Integer = 0)
        ' The Finally block clears the flag even when a step throws, so a failed load does not
        ' block later ones.
        If blnLoading Then Exit Sub

        blnLoading = True
        Try

        If Not dtOperationsEffectuees Is Nothing Then dtOperationsEffectuees.Dispose()

        LoadCheckBoxValueRapprochement()
        LoadOptionAffichageRapprochement()

        ' Must precede the entry fetches: both loops call FindRows on dvDomiciliationSociete and
        ' dvDevise for each row.
        RecupererDomiciliationSocieteRapprochement()
        RecupererDeviseRapprochement()
        RecupererLesGroupesOperations()
        RecupererLesRegles()

        ' For example, intTypeRecup = 2 passes this test but not the next one, so received entries
        ' keep their previous view.
        If intTypeRecup = 0 OrElse intTypeRecup = 2 OrElse intTypeRecup = 1 Then
            RecupererEcrituresPrevisionelles()
        End If

        If intTypeRecup = 0 OrElse intTypeRecup = 1 Then
            RecupererEcrituresIntegrees(blnAfficherTouteEcriture)
        End If

        ' Grouping is reapplied after rebinding, because a new DataSource is grouped only through
        ' the column settings made here.
        RegroupementEcriturePrev()
        RegroupementEcritureRel()

        Finally
            blnLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' GROUPE_OPERATION rows become GroupeOperation items. ECR_CODEOPE holds several codes, each in
    ''' single quotes and separated by semicolons, for example '01';'05'. The list is cleared before
    ''' the null check, so an empty or failed read leaves it empty and every entry is later labelled
    ''' Aucun.
    ''' </summary>
    Private Function RecupererLesGroupesOperations() As Boolean
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Récupère les groupes par opérations, et les tables de corresp. des comptes de groupes
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim drGroupeOperation As DataRow
        Dim GroupeOperation As GroupeOperation

        Dim strSql As String = "SELECT * " &
                           "FROM GROUPE_OPERATION"

        Dim dtTable As DataTable = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        listGroupesOperation.Clear()
        If Not dtTable Is Nothing Then
            If dtTable.Rows.Count > 0 Then
                For Each drGroupeOperation In dtTable.Rows
                    GroupeOperation = New GroupeOperation
                    GroupeOperation.strLibelleGroupe = drGroupeOperation("LIB_GROUPE_OPE").ToString
                    GroupeOperation.strCodeOperations = drGroupeOperation("ECR_CODEOPE").ToString
                    listGroupesOperation.Add(GroupeOperation)
                Next
            End If
        End If

        ' The table is only a source for the list items, which copy its values as strings, so it
        ' can be released here.
        If Not dtTable Is Nothing Then dtTable.Dispose()

    End Function

    ''' <summary>
    ''' Whatever RecupererToutesLesReglesDeLaBaseDeDonnees returns replaces the previous list.
    ''' </summary>
    Private Function RecupererLesRegles() As Boolean
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Récupère toutes les règles de la base de données
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        listRegles = Regle.RecupererToutesLesReglesDeLaBaseDeDonnees()
    End Function

#Region "Domiciliation Societe"
    ''' <summary>
    ''' Sorted by DOS_CODE so that FindRows can look an account up directly. It is Nothing until
    ''' RecupererDomiciliationSocieteRapprochement runs.
    ''' </summary>
    Private dvDomiciliationSociete As DataView = Nothing
    ''' <summary>
    ''' Returns the strChamp column of the first domiciliation row for the account, for example
    ''' DOS_BANQUE. It returns Nothing when the view is not loaded yet or the account has no row.
    ''' </summary>
    Public Function RecupererDonneeDomiciliationSocieteRapprochement(ByVal strChamp As String, ByVal intDosCode As Integer) As Object

        If dvDomiciliationSociete Is Nothing Then Return Nothing

        Dim drv() As DataRowView = dvDomiciliationSociete.FindRows(intDosCode)

        If drv.Length > 0 Then Return drv(0)(strChamp)

        Return Nothing

    End Function

    ''' <summary>
    ''' With company restriction, gstrListeComptes is used as given. Otherwise the complete account
    ''' list is used, and when that list is empty the text ends in "()" and the WHERE clause is
    ''' dropped, so every domiciliation loads.
    ''' </summary>
    Private Sub RecupererDomiciliationSocieteRapprochement()
        Dim dt As DataTable
        Dim strCriteresWhereDOScode As String = ""

        If gblnRestreindreSociete Then
            strCriteresWhereDOScode = "DOS_CODE IN (" & gstrListeComptes & ")"
        Else
            strCriteresWhereDOScode = "DOS_CODE IN (" & General.RecupererListeCompleteDOS_CODE(", ", False, False, False) & ")"
            If strCriteresWhereDOScode.EndsWith("()") Then strCriteresWhereDOScode = ""
        End If

        dt = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE " & IIf(strCriteresWhereDOScode.Length > 0, "WHERE " & strCriteresWhereDOScode, "").ToString,
                                                AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        dvDomiciliationSociete = New DataView(dt, "", "DOS_CODE ASC", DataViewRowState.CurrentRows)
    End Sub

#End Region

    ''' <summary>
    ''' Forecast entries are rows with ECR_PREV &lt;&gt; 0, ECR_05 = 0 and ECR_COMMENTAIRE = 0,
    ''' dated up to CalculDateLimiteFutur with no lower bound. The method returns True once the grid
    ''' is bound. It returns False when the query yields Nothing or when any step throws, and in the
    ''' second case the message is also shown.
    ''' </summary>
    Private Function RecupererEcrituresPrevisionelles() As Boolean
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Récupère les ecritures de la base de données selon les dates de début et fin
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim dtRes As DataTable
        Dim dtCommentaire As DataView
        Dim strCriteresWhereDOScode As String

        Dim drv() As DataRowView
        Dim drGroupeOps As DataRow
        Dim drEcr As DataRow

        Dim strCriteresEcriture As String
        Dim EcritureRapprochee As EcritureRapprochee
        Dim GroupeOperation As GroupeOperation

        Try

            ' Rows with ECR_COMMENTAIRE = -1 carry comment text. Sorting them by ECR_NUM_04 lets
            ' Find match each forecast row to its comment row by the same field.
            Dim dtResNonAffectee As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM ECRITURE " &
                                      "WHERE ECR_COMMENTAIRE = -1", AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, -1, Nothing, Nothing)
            dtCommentaire = New DataView(dtResNonAffectee)
            dtCommentaire.Sort = "ECR_NUM_04"

            strCriteresWhereDOScode = ""
            ' The trailing " AND " lets the clause sit directly before the fixed conditions. For
            ' example, accounts 12 and 15 with the checkbox ticked give "DOS_CODE IN (12, 15, -1)
            ' AND ", which also brings in entries with DOS_CODE -1.
            strCriteresWhereDOScode = "DOS_CODE IN (" & General.RecupererListeCompleteDOS_CODE(", ", gblnRestreindreSociete, True, False) & If(Recherche.CheckEditInclureEcrNonAffectees.Checked, ", -1", "").ToString & ") AND "
            ' If no account is listed, the result would be "IN ()" or "IN (, -1)". The filter is
            ' then dropped entirely, so every account's entries load, unless company restriction
            ' is active, in which case only the unassigned entries asked for load.
            If strCriteresWhereDOScode.EndsWith("() AND ") OrElse strCriteresWhereDOScode.EndsWith("(, -1) AND ") Then strCriteresWhereDOScode = If(gblnRestreindreSociete, If(Recherche.CheckEditInclureEcrNonAffectees.Checked, "DOS_CODE IN (-1) AND ", "1 = 0 AND "), "")

            ' The ORDER BY only affects reading order; the grid view built below sorts by ECR_NUM.
            strCriteresEcriture = "SELECT * " &
           "FROM ECRITURE " &
      " WHERE " & strCriteresWhereDOScode &
          "ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND ECR_PREV <> 0 " &
          " AND ECR_DATEVAL <= " & TurboDLL.General.FormaterDate(CalculDateLimiteFutur(), False) & " ORDER BY ECR_CODEOPE DESC"


            dtRes = BaseDeDonnees.RecupererDonneesBase(strCriteresEcriture, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            If dtRes Is Nothing Then Return False

            ' String columns for values computed in the loop or elsewhere. RAPPRO and AUTO are
            ' left empty here.
            dtRes.Columns.Add("RAPPRO")
            dtRes.Columns.Add("GROUPE_OPE")
            dtRes.Columns.Add("AUTO")
            dtRes.Columns.Add("NB_DECIMALE")
            dtRes.Columns.Add("ECR_DATEVAL_ORIGIN")
            dtRes.Columns.Add("DOS_BANQUE")
            dtRes.Columns.Add("SOC_CODE")


            ' Cleared only after the query succeeds, so a failed read keeps the previous list.
            listEcriturePrevisionelle.Clear()

            Dim intIndiceEcr As Integer = 0
            Dim indexFound As Integer

            For Each drEcr In dtRes.Rows

                '
                ' Mantis #121: Certaines opérations sur les comptes titres ne contiennent pas de code opération > Forcer le code opé 91
                If IsDBNull(drEcr("ECR_CODEOPE")) OrElse TurboDLL.General.TransformeCStr(drEcr("ECR_CODEOPE"), False, True).Trim.Length = 0 OrElse
                    TurboDLL.General.TransformeCStr(drEcr("ECR_CODEOPE"), False, True).Trim = "0" OrElse TurboDLL.General.TransformeCStr(drEcr("ECR_CODEOPE"), False, True).Trim = "00" Then
                    drEcr("ECR_CODEOPE") = "91"
                End If

                ' When no domiciliation row matches the account, DOS_BANQUE and SOC_CODE stay
                ' empty.
                drv = dvDomiciliationSociete.FindRows(CInt(drEcr("DOS_CODE").ToString)).ToArray

                If drv.Length > 0 Then
                    drEcr("DOS_BANQUE") = drv(0)("DOS_BANQUE").ToString
                    drEcr("SOC_CODE") = drv(0)("SOC_CODE").ToString
                End If

                ' Defaults to 2 decimals and takes DEV_DECIMALE from the transmitted currency only
                ' when dvDevise has it. For example, a currency whose row holds 0 gives
                ' NB_DECIMALE 0.
                Dim intNbDecimale As Integer = 2
                If drEcr("ECR_DEVISE_TRANSMISE").ToString <> "" Then
                    drv = dvDevise.FindRows(drEcr("ECR_DEVISE_TRANSMISE").ToString)
                    If drv.Length > 0 Then intNbDecimale = Integer.Parse(drv(0)("DEV_DECIMALE").ToString)
                End If
                drEcr("NB_DECIMALE") = intNbDecimale
                ' Keeps the value date as read in a separate column, so it survives any later
                ' change to ECR_DATEVAL.
                drEcr("ECR_DATEVAL_ORIGIN") = drEcr("ECR_DATEVAL")

                ' The second argument is True for forecast entries; the received loop passes
                ' False.
                EcritureRapprochee = New EcritureRapprochee(drEcr, True)

                If EcritureRapprochee.IsConstruiteDepuisUneTable Then
                    listEcriturePrevisionelle.Add(EcritureRapprochee)
                    intIndiceEcr += 1

                    ' Libeller selon les groupes opérations
                    For Each GroupeOperation In listGroupesOperation
                        ' S'il y a plusieurs codes opérations à rechercher, on les sépare par des point-virgules
                        If GroupeOperation.strCodeOperations.Contains("'" & EcritureRapprochee.CodeOperation & "'") Then
                            drEcr("GROUPE_OPE") = GroupeOperation.strLibelleGroupe
                            Exit For
                        End If
                    Next

                    ' S'il ne correspond à aucun groupe d'opération, le mettre dans aucune catégorie > Mettre "Aucun"
                    If drEcr("GROUPE_OPE").ToString = "" Then drEcr("GROUPE_OPE") = "Aucun"

                End If


                ' Runs for every row, built or not. ECR_NUM_04 falls back to 0 when it cannot be
                ' converted, and ECR_COMPL is overwritten only when the comment row's text is not
                ' empty.
                indexFound = dtCommentaire.Find(TurboDLL.General.TransformeCInt(drEcr("ECR_NUM_04"), 0))
                If indexFound <> -1 Then
                    Dim strComm As String = TurboDLL.General.TransformeCStr(dtCommentaire(indexFound)("ECR_COMPL"), False, True)
                    If Not TurboDLL.General.IsEmpty(strComm, True) Then drEcr("ECR_COMPL") = strComm
                End If
            Next

            ' Replacing the view here means the next InitialisationThreadRapprochement copies this
            ' new table.
            DataViewEcriturePrev = New DataView(dtRes, "", "ECR_NUM ASC", DataViewRowState.CurrentRows)

            DataGrid1.gcFrame2TresoRapprochementEcrPrev.DataSource = DataViewEcriturePrev

            UpdateDetailsRapprochement()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return False
    End Function

#Region "Devise"
    ''' <summary>
    ''' Sorted by DEV_ISO_DEVISE so that FindRows can look up the code stored in
    ''' ECR_DEVISE_TRANSMISE.
    ''' </summary>
    Private dvDevise As DataView = Nothing

    Private Sub RecupererDeviseRapprochement()
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DEVISE", BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        dvDevise = New DataView(dt, "", "DEV_ISO_DEVISE ASC", DataViewRowState.CurrentRows)
    End Sub
#End Region

    ''' <summary>
    ''' Received entries are rows with ECR_PREV = 0 and not yet reconciled, dated from
    ''' CalculDateLimite to CalculDateLimiteFutur. Unless blnRecupererTouteEcr is set, they must
    ''' also not have PASSE_DANS_RAPPRO set. The return value follows the same pattern as the
    ''' forecast fetch.
    ''' </summary>
    Private Function RecupererEcrituresIntegrees(Optional ByVal blnRecupererTouteEcr As Boolean = False) As Boolean
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Récupère les ecritures rapprochées de la base de données
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim dtEcrituresReelles As DataTable
        Dim strCriteresWhereDOScode As String
        Dim drEcritureRealisee As DataRow
        Dim drv() As DataRowView
        Dim EcritureRapprochee As EcritureRapprochee
        Dim GroupeOperation As GroupeOperation
        Dim strCriteresEcritureRapprochees As String = String.Empty

        Try

            strCriteresWhereDOScode = ""

            strCriteresWhereDOScode = "DOS_CODE IN (" & General.RecupererListeCompleteDOS_CODE(", ", gblnRestreindreSociete, True, False) & ") AND "
            ' Unlike the forecast query, no -1 account is added. An empty list loads every account
            ' without restriction and none with it, since 1 = 0 matches no row.
            If strCriteresWhereDOScode.EndsWith("() AND ") OrElse strCriteresWhereDOScode.EndsWith("(, -1) AND ") Then strCriteresWhereDOScode = If(gblnRestreindreSociete, "1 = 0 AND ", "")

            ' The two query texts differ only in the boolean literal: 0 for an SQL base, False
            ' otherwise.
            If TurboDLL.SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
                strCriteresEcritureRapprochees = "SELECT * FROM ECRITURE  WHERE " & strCriteresWhereDOScode &
                    "ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND ECR_PREV = 0 AND RAPPROCHE = 0 " &
                    IIf(blnRecupererTouteEcr, " AND ECR_DATEVAL >= " & TurboDLL.General.FormaterDate(CalculDateLimite(), False) &
                    " AND ECR_DATEVAL <= " & TurboDLL.General.FormaterDate(CalculDateLimiteFutur(), False),
                    " AND ECR_DATEVAL >= " & TurboDLL.General.FormaterDate(CalculDateLimite(), False) &
                    " AND ECR_DATEVAL <= " & TurboDLL.General.FormaterDate(CalculDateLimiteFutur(), False) & " AND PASSE_DANS_RAPPRO = 0 ").ToString & " ORDER BY ECR_CODEOPE DESC"


            Else
                strCriteresEcritureRapprochees = "SELECT * FROM ECRITURE  WHERE " & strCriteresWhereDOScode &
                    "ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND ECR_PREV = 0 AND RAPPROCHE = False " &
                    IIf(blnRecupererTouteEcr, " AND ECR_DATEVAL >= " & TurboDLL.General.FormaterDate(CalculDateLimite(), False) &
                    " AND ECR_DATEVAL <= " & TurboDLL.General.FormaterDate(CalculDateLimiteFutur(), False),
                    " AND ECR_DATEVAL >= " & TurboDLL.General.FormaterDate(CalculDateLimite(), False) &
                    " AND ECR_DATEVAL <= " & TurboDLL.General.FormaterDate(CalculDateLimiteFutur(), False) & " AND PASSE_DANS_RAPPRO = False ").ToString & " ORDER BY ECR_CODEOPE DESC"

            End If

            dtEcrituresReelles = BaseDeDonnees.RecupererDonneesBase(strCriteresEcritureRapprochees, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

            If dtEcrituresReelles Is Nothing Then Return False

            dtEcrituresReelles.Columns.Add("RAPPRO")
            dtEcrituresReelles.Columns.Add("GROUPE_OPE")
            dtEcrituresReelles.Columns.Add("AUTO")
            dtEcrituresReelles.Columns.Add("NB_DECIMALE")
            dtEcrituresReelles.Columns.Add("ECR_DATEVAL_ORIGIN")
            dtEcrituresReelles.Columns.Add("DOS_BANQUE")
            dtEcrituresReelles.Columns.Add("SOC_CODE")


            ' As for forecasts, the list is cleared only once the query has returned a table.
            listEcritureRealisee.Clear()
            Dim intIndiceEcr As Integer = 0
            For Each drEcritureRealisee In dtEcrituresReelles.Rows


                '
                ' Mantis #121: Certaines opérations sur les comptes titres ne contiennent pas de code opération > Forcer le code opé 91
                If IsDBNull(drEcritureRealisee("ECR_CODEOPE")) OrElse TurboDLL.General.TransformeCStr(drEcritureRealisee("ECR_CODEOPE"), False, True).Trim.Length = 0 OrElse
                    TurboDLL.General.TransformeCStr(drEcritureRealisee("ECR_CODEOPE"), False, True).Trim = "0" OrElse TurboDLL.General.TransformeCStr(drEcritureRealisee("ECR_CODEOPE"), False, True).Trim = "00" Then
                    drEcritureRealisee("ECR_CODEOPE") = "91"
                End If

                drv = dvDomiciliationSociete.FindRows(CInt(drEcritureRealisee("DOS_CODE").ToString)).ToArray

                If drv.Length > 0 Then
                    drEcritureRealisee("DOS_BANQUE") = drv(0)("DOS_BANQUE").ToString
                    drEcritureRealisee("SOC_CODE") = drv(0)("SOC_CODE").ToString
                End If
                Dim intNbDecimale As Integer = 2
                If drEcritureRealisee("ECR_DEVISE_TRANSMISE").ToString <> "" Then
                    drv = dvDevise.FindRows(drEcritureRealisee("ECR_DEVISE_TRANSMISE").ToString)
                    If drv.Length > 0 Then intNbDecimale = Integer.Parse(drv(0)("DEV_DECIMALE").ToString)
                End If
                drEcritureRealisee("NB_DECIMALE") = intNbDecimale

                drEcritureRealisee("ECR_DATEVAL_ORIGIN") = drEcritureRealisee("ECR_DATEVAL")

                ' False marks the entry as received, so it is built with that role.
                EcritureRapprochee = New EcritureRapprochee(drEcritureRealisee, False)
                If EcritureRapprochee.IsConstruiteDepuisUneTable Then
                    listEcritureRealisee.Add(EcritureRapprochee)

                    intIndiceEcr += 1

                    ' Libeller selon les groupes opérations
                    For Each GroupeOperation In listGroupesOperation
                        ' S'il y a plusieurs codes opérations à rechercher, on les sépare par des point-virgules
                        If GroupeOperation.strCodeOperations.Contains("'" & EcritureRapprochee.CodeOperation & "'") Then
                            drEcritureRealisee("GROUPE_OPE") = GroupeOperation.strLibelleGroupe
                            Exit For
                        End If
                    Next

                    ' S'il ne correspond à aucun groupe d'opération, le mettre dans aucune catégorie > Mettre "Aucun"
                    If drEcritureRealisee("GROUPE_OPE").ToString = "" Then drEcritureRealisee("GROUPE_OPE") = "Aucun"

                End If
            Next

            ' Sorted by ECR_NUM, like the forecast view, and bound to the received-entries grid.
            DataViewEcritureRecue = New DataView(dtEcrituresReelles, "", "ECR_NUM ASC", DataViewRowState.CurrentRows)
            DataGrid1.gcFrame2TresoRapprochementEcrRel.DataSource = DataViewEcritureRecue

            UpdateDetailsRapprochement()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Account is the first group level and operation group the next. With both flags set,
    ''' GroupCount is 2, DosCode gets index 0 and the group label gets index 1. With only operation
    ''' grouping, GroupCount is 1 and the label gets index 0. The account column is hidden in every
    ''' case.
    ''' </summary>
    Private Sub RegroupementEcriturePrev()
        ' Regroupement des écritures prev
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TresoRapprochementEcrPrev
        Dim intSelectedRows As Integer()
        Dim intNbGrouping As Integer
        ' Selected rows are kept as data source indices before grouping is rebuilt, then selected
        ' again through their new row handles.
        intSelectedRows = Array.ConvertAll(gridView.GetSelectedRows, Function(h) gridView.GetDataSourceRowIndex(h))

        DataGrid1.gvFrame2TresoRapprochementEcrPrev.ClearGrouping()

        intNbGrouping = 0

        If blnRegroupementParCompte Then
            DataGrid1.gvFrame2TresoRapprochementEcrPrev.GroupCount = 1
            DataGrid1.colTresoRapprochementEcrPrevFrame2_DosCode.GroupIndex = 0
            intNbGrouping += 1
            DataGrid1.colTresoRapprochementEcrPrevFrame2_DosCode.Visible = False
        Else
            DataGrid1.gvFrame2TresoRapprochementEcrPrev.GroupCount = 0
            DataGrid1.colTresoRapprochementEcrPrevFrame2_DosCode.Visible = False
        End If

        If blnRegroupementParOperation Then
            ' GroupCount is incremented here because the account branch may already have set it to
            ' 1.
            DataGrid1.gvFrame2TresoRapprochementEcrPrev.GroupCount += 1
            DataGrid1.colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.GroupIndex = intNbGrouping
            DataGrid1.colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.Visible = False
        Else
            ' Resets the count to the account levels alone, dropping any operation level left from
            ' a previous call.
            DataGrid1.gvFrame2TresoRapprochementEcrPrev.GroupCount = intNbGrouping
            DataGrid1.colTresoRapprochementEcrPrevFrame2_LibelleGroupeOperation.Visible = False
        End If

        ' Fixed visible order with the Rappro column first, followed by code, value date, label
        ' and amount.
        DataGrid1.colTresoRapprochementEcrPrevFrame2_CodeOpe.VisibleIndex = 1
        DataGrid1.colTresoRapprochementEcrPrevFrame2_DateValeur.VisibleIndex = 2
        DataGrid1.colTresoRapprochementEcrPrevFrame2_Libelle.VisibleIndex = 3
        DataGrid1.colTresoRapprochementEcrPrevFrame2_Montant.VisibleIndex = 4
        DataGrid1.colTresoRapprochementEcrPrevFrame2_Rappro.VisibleIndex = 0

        ' Groups are expanded before reselecting, so the restored rows are not hidden inside
        ' collapsed groups.
        DataGrid1.gvFrame2TresoRapprochementEcrPrev.ExpandAllGroups()

        gridView.ClearSelection()
        Dim i As Integer
        For Each i In intSelectedRows
            ' Negative source indices do not point to a data row and are skipped.
            If i >= 0 Then DataGrid1.gvFrame2TresoRapprochementEcrPrev.SelectRow(gridView.GetRowHandle(i))
        Next

    End Sub

End Module
