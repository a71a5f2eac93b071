' Fills the selection controls of the search panel for two screens: the B2B SEPA direct-debit
' screens (recipient codes, mandate ICS values, mandate group markers) and the statement-extract
' screen (company, bank account, month, RIB fields). Most builders read rows through
' RecupererDonneesBase, copy them into a DataTable built here with a fixed column schema, add a
' "TOUS" or placeholder row, and rebind the control only when its current items differ from the
' new data or a refresh is forced. On the statement screen the company combo must be filled first:
' the account query reads its SelectedValue. The account refresh then updates the shared
' intCompteSelectionReleve and strBanqueReleve, fills the RIB fields and refreshes the month list.
' gintSocieteSelectionne is written by the company refresh and read by the recipient and ICS
' queries.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Math
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

#End Region

Partial Module Recherche
#Region "Declaration"

#Region "Variables"
    ''' <summary>
    ''' Holds the DOS_BANQUE of the bank account that was found again after the account combo is
    ''' refreshed. It is written only when that remembered account is still in the new list, so
    ''' otherwise it keeps the previous value.
    ''' </summary>
    Private strBanqueReleve As String
#End Region

#Region "Controles"
#End Region

#End Region

#Region "EuroPrel_B2B"
#Region "Creation des SDD"

#Region "Gestion des créanciers"

#Region "Création du masque de sélection"
#Region "Fonction de sélection de label"
#End Region

#Region "Fonctions de traitement des combobox"
#End Region

#Region "Fonctions de traitement des textbox"
#End Region

#Region "Fonctions de traitement des radio boutons"
#End Region

#Region "Fonctions privées de remplissage du masque de sélection"
    ''' <summary>
    ''' Cette méthode permet la MAJ de la combo de sélection des codes dest en europrel B2B
    ''' </summary>
    ''' <param name="blnDropDownCombo">Cette option permet de déclencher le dropdown du combo de sélection utilisateur</param>
    ''' <remarks>
    ''' Date de création : mardi 4 avril 2006
    ''' </remarks>
    Private Sub MAJcboselectionEuroPrel_B2BEncoursCodeDest(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Rebuilds the recipient-code combo for the company in gintSocieteSelectionne. The current
        ' selection is kept only when the list is unchanged or can be restored.
        Dim objDBDestTable As New DataTable()
        Dim objDBDestTableAvecTous As New DataTable()
        Dim objRowDest As DataRow = Nothing
        Dim objRowDestCopie As DataRow = Nothing
        Dim objColumn As DataColumn
        Dim dv As DataView
        Dim strRequete As String
        Dim intIndex As Integer
        Dim BlnMAJMasque As Boolean = False

        ' Joining on Domiciliation_Destinataire keeps only recipients that have at least one
        ' domiciliation. Grouping by ID_Dest with first(Dest_CODE) lists a recipient with several
        ' domiciliations only once.
        strRequete = "SELECT first(Destinataire.Dest_CODE) AS Dest_CODE, Destinataire.ID_Dest AS ID_Dest FROM Destinataire, Domiciliation_Destinataire, SOCIETE_Destinataire " & _
                    "WHERE Destinataire.ID_Dest=SOCIETE_Destinataire.ID_Dest AND Domiciliation_Destinataire.ID_Dest=Destinataire.ID_Dest " & _
                    "AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                    " GROUP BY Destinataire.ID_Dest ORDER BY first(Destinataire.Dest_CODE);"
        ' The raw result is copied into a table with a fixed schema, so the "TOUS" row can be
        ' added with a typed ID.
        objDBDestTable = RecupererDonneesBase(strRequete, ModuleSEPADebitDirectB2B.BDD())
        intIndex = 0

        'Génération arborescence de la base comboTable en incluant les dest_code.
        Do Until intIndex = 2
            ' Column 0 is the string DEST_CODE and column 1 is the Double ID_DEST. The -1 of the
            ' "TOUS" row is stored in the same Double column as the real IDs.
            objColumn = New DataColumn
            Select Case intIndex
                Case 0
                    objColumn.DataType = System.Type.GetType("System.String")
                    objColumn.ColumnName = "DEST_CODE"
                Case 1
                    objColumn.DataType = System.Type.GetType("System.Double")
                    objColumn.ColumnName = "ID_DEST"
            End Select
            objDBDestTableAvecTous.Columns.Add(objColumn)
            intIndex += 1
        Loop

        'Chargement des dest_code.
        For Each objRowDest In objDBDestTable.Rows
            objRowDestCopie = objDBDestTableAvecTous.NewRow
            objRowDestCopie.Item(0) = objRowDest.Item(0)
            objRowDestCopie.Item(1) = objRowDest.Item(1)
            objDBDestTableAvecTous.Rows.Add(objRowDestCopie)
        Next
        ' "TOUS" with ID -1 is inserted at position 0 of the table itself. The combo binds to the
        ' table and not to the sorted view, so this row is always the first item.
        objRowDest = objDBDestTableAvecTous.NewRow
        objRowDest(0) = "TOUS"
        objRowDest(1) = -1
        objDBDestTableAvecTous.Rows.InsertAt(objRowDest, 0)

        'Trier les enregistrements.
        dv = New DataView(objDBDestTableAvecTous)
        ' The view is sorted on DEST_CODE so that Find can look up the display codes of the
        ' current combo items.
        dv.Sort = "DEST_CODE"

        'DESACTIVATION POUR POSITIONNER LE DERNIER EMETTEUR SELECTIONNE
        'MODIFICATION POUR AFFICHER LES DERNIER CODE DEST UTILISES 
        'AINSI QUE LE CODE DEST UTILISE POUR LE MASQUE 
        If Not blnForcerRafraichissementPanel Then
            'Controle de l'initialisation de la combo
            If cboselectionEuroPrel_B2BEncoursCodeDest.Items.Count > 0 And cboselectionEuroPrel_B2BEncoursCodeDest.Items.Count = dv.Table.Rows.Count Then
                ' The rebind is skipped only when the combo has the same number of items as the
                ' new table, "TOUS" included, and every current code is found in the new data. For
                ' example, current items TOUS, A, B and new data TOUS, A, C have equal counts, but
                ' B is not found, so the combo is rebound.
                For Each dr As DataRowView In cboselectionEuroPrel_B2BEncoursCodeDest.Items
                    If dv.Find(dr(0)) = -1 Then
                        BlnMAJMasque = True
                        Exit For
                    End If
                Next
            Else
                ' An empty combo or a different item count always forces a rebind.
                BlnMAJMasque = True
            End If
        Else
            ' A forced refresh always rebinds and later falls back to the first item.
            BlnMAJMasque = True
        End If

        If BlnMAJMasque = True Then
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            Else
                ' The view is re-sorted on ID_DEST because the lookup uses the selected ID. The
                ' position is taken before DataSource is replaced, since rebinding changes
                ' SelectedValue.
                dv.Sort = "ID_DEST"
                intIndex = IndexDansTableDeLaVue(dv, cboselectionEuroPrel_B2BEncoursCodeDest.SelectedValue)
            End If
            ' ValueMember and DisplayMember are set before DataSource, so the binding uses these
            ' columns from the start.
            cboselectionEuroPrel_B2BEncoursCodeDest.ValueMember = "ID_DEST"
            cboselectionEuroPrel_B2BEncoursCodeDest.DisplayMember = "DEST_CODE"
            cboselectionEuroPrel_B2BEncoursCodeDest.DataSource = objDBDestTableAvecTous

            'Début MODIF LE 24/06/2010 pour MANTIS N°2631
            If blnDropDownCombo And cboselectionEuroPrel_B2BEncoursCodeDest.Items.Count > 0 Then
                ' The previous position is restored only when a dropdown is requested, the refresh
                ' is not forced and the earlier value was found. Every other case selects index 0,
                ' the "TOUS" row.
                If intIndex <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionEuroPrel_B2BEncoursCodeDest.SelectedIndex = intIndex
                Else
                    cboselectionEuroPrel_B2BEncoursCodeDest.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrel_B2BEncoursCodeDest.Items.Count > 0 Then
                ' Without a dropdown request, a rebind always resets the selection to "TOUS".
                cboselectionEuroPrel_B2BEncoursCodeDest.SelectedIndex = 0
            End If
            'Fin MODIF LE 24/06/2010 pour MANTIS N°2631

        End If
    End Sub
#End Region

#End Region

#End Region
#End Region

#End Region
#Region "Recherche"

#Region "Declaration"
#Region "Variables"
#End Region
#End Region

#Region "Procedure/Fonction"

#Region "Fonctions privées de remplissage du panel de recherche"
    ''' <summary>
    ''' Refreshes the mandate screen's group and ICS lists. A forced call first resets the panel
    ''' through RechercheInitRecherche and rebuilds both lists with the force flag. The unforced
    ''' pass that follows then runs in every case.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_GESTION_DES_MANDATS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        'Vérification du Forçage de mise à jour de la combo de recherche
        If blnForcerRafraichissementPanel = True Then
            'On repositionne autoritairement le masque de sélection.
            Call RechercheInitRecherche()
            ' The forced pass rebinds both lists and selects their first entry, "TOUS".
            MAJcboselectionEuroPrel_B2BGestionDesMandatsGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroPrel_B2BGestionDesMandatsICS(False, blnForcerRafraichissementPanel)
        End If

        ' On this unforced pass the group list keeps its existing binding when the markers are
        ' unchanged. The ICS list is rebound and reset to "TOUS" on every call.
        MAJcboselectionEuroPrel_B2BGestionDesMandatsICS()
        MAJcboselectionEuroPrel_B2BGestionDesMandatsGroupe()

    End Sub

    ''' <summary>
    ''' Méthode de mise à jour de la liste des ICS des mandats
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BGestionDesMandatsICS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim objRowTous As DataRow
        ' Reads the distinct mandate ICS values of the selected company.
        Dim objTableICS As DataTable = RecupererDonneesBase("SELECT DISTINCT MANDAT.MANDAT_ICS FROM MANDAT WHERE MANDAT.SOC_CODE = " & gintSocieteSelectionne, ModuleSEPADebitDirectB2B.BDD())

        ' "TOUS" is written into the query's own MANDAT_ICS column, so that column must accept a
        ' string. Inserting at 0 makes it the first entry.
        objRowTous = objTableICS.NewRow
        objRowTous(0) = "TOUS"
        objTableICS.Rows.InsertAt(objRowTous, 0)
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.Properties.DataSource = objTableICS
        ' EditValue is set to the first row's value, so every call shows "TOUS" and drops the
        ' previous ICS choice.
        lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.EditValue = objTableICS.Rows(0)(0)
    End Sub

    ''' <summary>
    ''' Méthode de mise à jour de la liste des repères de groupe des mandats
    ''' </summary>
    Private Sub MAJcboselectionEuroPrel_B2BGestionDesMandatsGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Rebuilds the mandate group-marker lookup. The query reads every marker in
        ' Repere_Destinataire, with no company filter, and GROUP BY makes each marker appear once.
        Dim objDBRepereTable As New DataTable()
        Dim objDBRepereTableAvecTous As New DataTable()
        Dim objRowRepere As DataRow = Nothing
        Dim objRowRepereCopie As DataRow = Nothing
        Dim objColumn As New DataColumn
        Dim dv As DataView
        Dim strRequete As String
        Dim intIndex As Integer
        Dim BlnMAJMasque As Boolean = False

        strRequete = "SELECT Repere_Destinataire.DEST_REPERE AS Dest_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        objDBRepereTable = RecupererDonneesBase(strRequete, ModuleSEPADebitDirectB2B.BDD())

        'Génération de la colonne des repères.
        objColumn.DataType = System.Type.GetType("System.String")
        ' The single string column DEST_REPERE serves as both the value and the display member.
        objColumn.ColumnName = "DEST_REPERE"
        objDBRepereTableAvecTous.Columns.Add(objColumn)

        'Chargement des repères.
        For Each objRowRepere In objDBRepereTable.Rows
            ' Markers are copied by position from column 0 of the query result.
            objRowRepereCopie = objDBRepereTableAvecTous.NewRow
            objRowRepereCopie.Item(0) = objRowRepere.Item(0)
            objDBRepereTableAvecTous.Rows.Add(objRowRepereCopie)
        Next
        ' "TOUS" goes in at position 0, so it is always the first item of the bound table.
        objRowRepere = objDBRepereTableAvecTous.NewRow
        objRowRepere(0) = "TOUS"
        objDBRepereTableAvecTous.Rows.InsertAt(objRowRepere, 0)

        'Trier les enregistrements.
        dv = New DataView(objDBRepereTableAvecTous)
        ' Sorting on DEST_REPERE lets Find check the current markers against the new data.
        dv.Sort = "DEST_REPERE"

        If Not blnForcerRafraichissementPanel Then
            'Controle de l'initialisation de la liste
            If Not IsNothing(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count = dv.Table.Rows.Count Then
                ' The current data source is read as the DataTable bound by an earlier call. One
                ' marker of it that is missing from the new data is enough to force a rebind, as
                ' with the recipient codes.
                For Each dr As DataRow In TryCast(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows
                    If dv.Find(dr(0)) = -1 Then
                        BlnMAJMasque = True
                        Exit For
                    End If
                Next
            Else
                BlnMAJMasque = True
            End If
        Else
            BlnMAJMasque = True
        End If

        If BlnMAJMasque = True Then
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            Else
                ' The lookup uses the current EditValue, a DEST_REPERE string, and runs before the
                ' data source is replaced.
                intIndex = dv.Find(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue)
            End If
            ' Value and display both use DEST_REPERE, so EditValue equals the shown text.
            lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.ValueMember = "DEST_REPERE"
            lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DisplayMember = "DEST_REPERE"
            lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource = objDBRepereTableAvecTous

            ' After rebinding, the source always holds at least the "TOUS" row, so the count
            ' checks pass. ItemIndex 0 is chosen unless a dropdown is requested, the refresh is
            ' not forced and the earlier marker was found.
            If blnDropDownCombo AndAlso Not IsNothing(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 Then
                If intIndex <> -1 AndAlso Not blnForcerRafraichissementPanel Then
                    lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.ItemIndex = intIndex
                Else
                    lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.ItemIndex = 0
                End If
            ElseIf Not IsNothing(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 Then
                lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.ItemIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the statement-extract panel, and a forced call resets it through
    ''' RechercheInitRecherche first.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheREL_RELEVE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        'Vérification du Forçage de mise à jour de la combo de recherche
        If blnForcerRafraichissementPanel = True Then
            'On repositionne autoritairement le masque de sélection.
            Call RechercheInitRecherche()
        End If
        ' The company comes first because the account refresh reads its SelectedValue. The account
        ' refresh also refreshes the month list itself, so the month list is rebuilt once more on
        ' the next line, this time with the caller's force flag.
        MAJcboselectionReleveExtraitsSociete(False, blnForcerRafraichissementPanel)
        MAJcboselectionReleveExtraitsCompteBancaire(False, blnForcerRafraichissementPanel)
        MAJcboselectionReleveExtraitsMois(False, blnForcerRafraichissementPanel)
        MAJCeSelectionReleveExtraits()
    End Sub

    Private Sub MAJCeSelectionReleveExtraits()
    End Sub
    ''' <summary>
    ''' Méthode de mise à jour de la combobox Société
    ''' </summary>
    ''' <param name="blnDropDownCombo"></param>
    ''' <param name="blnForcerRafraichissementPanel"></param>
    ''' <remarks>Le 17/12/2008</remarks>
    Private Sub MAJcboselectionReleveExtraitsSociete(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Fills the company combo with companies that have a domiciliation linked to an emitter
        ' entry with APPL_CODE 'TRVW'. It then selects the company held in gintSocieteSelectionne
        ' when present and writes the final choice back into that global.
        Dim objDBComboTable As New DataTable()
        Dim objDBComboTableAvecTous As New DataTable()
        Dim objDBcomboRowSources As DataRow = Nothing
        Dim objDBcomboRowDestination As DataRow = Nothing
        Dim objColonne As New DataColumn
        Dim objIpdex As Integer
        Dim dv As DataView
        Dim strRequete As String
        Dim BlnMAJMasque As Boolean = False


        Dim strTmp As String = ""
        ' The fragment ends with " AND " because it is spliced before the last condition.
        ' gstrListeComptes is inserted as raw text, so it must already be a list written in SQL IN
        ' syntax.
        If gblnRestreindreSociete Then
            strTmp = " domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
        End If

        ' DISTINCT removes the duplicates produced when a company has several domiciliations. Rows
        ' are ordered by company name.
        strRequete = "SELECT DISTINCT domiciliation_societe.SOC_CODE, societe.SOC_NOM FROM domiciliation_societe, no_emetteur, societe " & _
                     " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strTmp & _
                     " no_emetteur.APPL_CODE='TRVW' ORDER BY societe.SOC_NOM;"

        objDBComboTable = RecupererDonneesBase(strRequete, ModuleSociete.BDD())
        'Création du schéma de la base objDBComboTableAvecTous
        Dim intIndexColonne As Integer = 0
        ' SOC_NOM is column 0 and SOC_CODE is column 1, typed Int32. The account and RIB queries
        ' use DirectCast(SelectedValue, Integer), which only works if the boxed value is exactly
        ' an Integer.
        Do Until intIndexColonne = 2
            objColonne = New DataColumn
            Select Case intIndexColonne
                Case 0
                    objColonne.DataType = System.Type.GetType("System.String")
                    objColonne.ColumnName = "SOC_NOM"
                Case 1
                    objColonne.DataType = System.Type.GetType("System.Int32")
                    objColonne.ColumnName = "SOC_CODE"
            End Select
            objDBComboTableAvecTous.Columns.Add(objColonne)
            intIndexColonne += 1
        Loop

        'Chargement des sources dans la base objDBComboTableAvecTous
        For Each objDBcomboRowSources In objDBComboTable.Rows
            ' Values are copied by column name, so the query's column order does not matter here.
            objDBcomboRowDestination = objDBComboTableAvecTous.NewRow
            objDBcomboRowDestination("SOC_NOM") = objDBcomboRowSources("SOC_NOM")
            objDBcomboRowDestination("SOC_CODE") = objDBcomboRowSources("SOC_CODE")
            objDBComboTableAvecTous.Rows.Add(objDBcomboRowDestination)
        Next

        ' When no company qualifies, a single "Aucune société." row with code -1 is added, so the
        ' combo is never empty. This list has no "TOUS" row.
        If objDBComboTable.Rows.Count = 0 Then
            objDBcomboRowDestination = objDBComboTableAvecTous.NewRow
            objDBcomboRowDestination("SOC_NOM") = "Aucune société."
            objDBcomboRowDestination("SOC_CODE") = -1
            objDBComboTableAvecTous.Rows.InsertAt(objDBcomboRowDestination, 0)
        End If

        'Charger les méthodes de tri des enregistrements
        dv = New DataView(objDBComboTableAvecTous)
        ' Sorting by SOC_NOM lets the comparison below look up column 0, the company name of each
        ' current item.
        dv.Sort = "SOC_NOM ASC"

        'DESACTIVATION POUR POSITIONNER LE DERNIER EMETTEUR SELECTIONNE
        'MODIFICATION POUR AFFICHER LES DERNIER CODE DEST UTILISES 
        'AINSI QUE LE CODE DEST UTILISE POUR LE MASQUE 
        If Not blnForcerRafraichissementPanel Then
            'Controle de l'initialisation de la combo
            If cboselectionReleveExtraitsSociete.Items.Count > 0 And cboselectionReleveExtraitsSociete.Items.Count = dv.Table.Rows.Count Then
                ' A name that is missing from the new data, or a different item count, triggers
                ' the rebind.
                For Each dr As DataRowView In cboselectionReleveExtraitsSociete.Items
                    If dv.Find(dr(0)) = -1 Then
                        BlnMAJMasque = True
                        Exit For
                    End If
                Next
            Else
                BlnMAJMasque = True
            End If
        Else
            BlnMAJMasque = True
        End If

        'Si MAJ du masque alors on le met à jour.
        If BlnMAJMasque = True Then
            ' The lookup runs before rebinding; a forced refresh ignores it and uses index 0.
            Dim intindex2 As Integer = 0
            If blnForcerRafraichissementPanel Then
                intindex2 = 0
            Else
                intindex2 = dv.Find(cboselectionReleveExtraitsSociete.SelectedValue)
            End If
            ' SOC_CODE is the value member, so SelectedValue returns the Int32 company code.
            cboselectionReleveExtraitsSociete.ValueMember = "SOC_CODE"
            cboselectionReleveExtraitsSociete.DisplayMember = "SOC_NOM"
            cboselectionReleveExtraitsSociete.DataSource = objDBComboTableAvecTous

            'Début MODIF LE 24/06/2010 pour MANTIS N°2631
            If blnDropDownCombo And cboselectionReleveExtraitsSociete.Items.Count > 0 Then
                If intindex2 <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionReleveExtraitsSociete.SelectedIndex = intindex2
                Else
                    cboselectionReleveExtraitsSociete.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveExtraitsSociete.Items.Count > 0 Then
                cboselectionReleveExtraitsSociete.SelectedIndex = 0
            End If
            'Fin MODIF LE 24/06/2010 pour MANTIS N°2631

        End If

        'Trier les enregistrements.
        dv.Sort = "SOC_CODE ASC"
        ' Re-sorting on SOC_CODE lets Find locate the global company code. If that company is
        ' still listed it becomes the selection; otherwise the selection stays as it was left.
        objIpdex = dv.Find(gintSocieteSelectionne)
        If objIpdex <> -1 Then
            cboselectionReleveExtraitsSociete.SelectedValue = dv.Item(objIpdex).Item("SOC_CODE")
            gintSocieteSelectionne = cboselectionReleveExtraitsSociete.SelectedIndex
            If gintSocieteSelectionne <> -1 Then
                cboselectionReleveExtraitsSociete.SelectedIndex = gintSocieteSelectionne
            End If
        End If
        ' The global always ends up holding the code of the selected company, for example -1 when
        ' only the placeholder exists. The recipient and ICS queries filter on this value.
        gintSocieteSelectionne = cboselectionReleveExtraitsSociete.SelectedValue
    End Sub
    ''' <summary>
    ''' Méthode de MAJ de la comboBox des comptes bancaires
    ''' </summary>
    ''' <param name="blnDropDownCombo"></param>
    ''' <param name="blnForcerRafraichissementPanel"></param>
    ''' <remarks>Le 17/12/2008</remarks>
    Private Sub MAJcboselectionReleveExtraitsCompteBancaire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Fills the bank-account combo for the selected company. It restores the remembered
        ' account in intCompteSelectionReleve, then updates the RIB fields and the month list.
        Dim objDBComboTable As New DataTable()
        Dim objDBComboTableAvecTous As New DataTable()
        Dim objDBcomboRowSources As DataRow = Nothing
        Dim objDBcomboRowDestination As DataRow = Nothing
        Dim objColonne As New DataColumn
        Dim objIndex As Integer
        Dim intIndex As Integer
        Dim dv As DataView
        Dim strRequete As String
        Dim BlnMAJMasque As Boolean = False

        ' The query needs the company code, so nothing is done before the company combo is built
        ' and has a value.
        If cboselectionReleveExtraitsSociete Is Nothing Then Exit Sub
        If cboselectionReleveExtraitsSociete.SelectedValue Is Nothing Then Exit Sub

        Dim strTmp As String = ""
        If gblnRestreindreSociete Then
            ' The fragment starts with " AND " here because it follows the company condition.
            strTmp = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        ' Only accounts of the selected company that are linked to an emitter entry with APPL_CODE
        ' 'TRVW' and whose country and currency are not a single space are listed, ordered by
        ' label.
        strRequete = "SELECT Domiciliation_Societe.DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE, Domiciliation_Societe.DOS_BANQUE FROM domiciliation_societe, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE " & _
        "AND no_emetteur.APPL_CODE='TRVW' AND Domiciliation_Societe.SOC_CODE=" & DirectCast(cboselectionReleveExtraitsSociete.SelectedValue, Integer) & strTmp & " AND DOS_CODEPAYS <> ' ' AND DOS_DEVISE <> ' ' ORDER BY DOS_INTITULE;"
        objDBComboTable = RecupererDonneesBase(strRequete, ModuleSociete.BDD())
        'Création du schéma de la base objDBComboTableAvecTous
        Dim intIndexColonne As Integer = 0
        ' DOS_CODE is typed Double, which the DirectCast(SelectedValue, Double) in the RIB query
        ' depends on. DOS_BANQUE is kept so the selected account's bank can be read back.
        Do Until intIndexColonne = 3
            objColonne = New DataColumn
            Select Case intIndexColonne
                Case 0
                    objColonne.DataType = System.Type.GetType("System.String")
                    objColonne.ColumnName = "DOS_INTITULE"
                Case 1
                    objColonne.DataType = System.Type.GetType("System.Double")
                    objColonne.ColumnName = "DOS_CODE"
                Case 2
                    objColonne.DataType = System.Type.GetType("System.String")
                    objColonne.ColumnName = "DOS_BANQUE"
            End Select
            objDBComboTableAvecTous.Columns.Add(objColonne)
            intIndexColonne += 1
        Loop

        'Chargement des sources dans la base objDBComboTableAvecTous
        For Each objDBcomboRowSources In objDBComboTable.Rows
            ' Values are copied by column name, so the query's column order does not matter here.
            objDBcomboRowDestination = objDBComboTableAvecTous.NewRow
            objDBcomboRowDestination("DOS_INTITULE") = objDBcomboRowSources("DOS_INTITULE")
            objDBcomboRowDestination("DOS_CODE") = objDBcomboRowSources("DOS_CODE")
            objDBcomboRowDestination("DOS_BANQUE") = objDBcomboRowSources("DOS_BANQUE")
            objDBComboTableAvecTous.Rows.Add(objDBcomboRowDestination)
        Next

        ' When there is no account, a single "Aucun compte." row with code -1 is added. The bank
        ' column then holds -1 stored as a string.
        If objDBComboTable.Rows.Count = 0 Then
            objDBcomboRowSources = objDBComboTableAvecTous.NewRow
            objDBcomboRowSources(0) = "Aucun compte."
            objDBcomboRowSources(1) = -1
            objDBcomboRowSources(2) = -1
            objDBComboTableAvecTous.Rows.InsertAt(objDBcomboRowSources, 0)
            ' This tag is cleared only in the no-account case.
            lciselectionReleveExtraitsCompteBancaire.Tag = ""
        End If

        'Charger les méthodes de tri des enregistrements
        dv = New DataView(objDBComboTableAvecTous)
        ' The comparison below uses column 1, DOS_CODE, so the view is sorted on that column.
        dv.Sort = "DOS_CODE ASC"

        'DESACTIVATION POUR POSITIONNER LE DERNIER EMETTEUR SELECTIONNE
        'MODIFICATION POUR AFFICHER LES DERNIER CODE DEST UTILISES 
        'AINSI QUE LE CODE DEST UTILISE POUR LE MASQUE 
        If Not blnForcerRafraichissementPanel Then
            'Controle de l'initialisation de la combo
            If cboselectionReleveExtraitsCompteBancaire.Items.Count > 0 And cboselectionReleveExtraitsCompteBancaire.Items.Count = dv.Table.Rows.Count Then
                ' An account code that is missing from the new data, or a different item count,
                ' triggers the rebind.
                For Each dr As DataRowView In cboselectionReleveExtraitsCompteBancaire.Items
                    If dv.Find(dr(1)) = -1 Then
                        BlnMAJMasque = True
                        Exit For
                    End If
                Next
            Else
                BlnMAJMasque = True
            End If
        Else
            BlnMAJMasque = True
        End If

        'Si MAJ du masque alors on le met à jour.
        If BlnMAJMasque = True Then
            ' The lookup runs before rebinding; a forced refresh ignores it and uses index 0.
            If blnForcerRafraichissementPanel Then
                intIndex = 0
            Else
                intIndex = dv.Find(cboselectionReleveExtraitsCompteBancaire.SelectedValue)
            End If
            cboselectionReleveExtraitsCompteBancaire.ValueMember = "DOS_CODE"
            cboselectionReleveExtraitsCompteBancaire.DisplayMember = "DOS_INTITULE"
            cboselectionReleveExtraitsCompteBancaire.DataSource = objDBComboTableAvecTous

            'Début MODIF LE 24/06/2010 pour MANTIS N°2631
            If blnDropDownCombo And cboselectionReleveExtraitsCompteBancaire.Items.Count > 0 Then
                If intIndex <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionReleveExtraitsCompteBancaire.SelectedIndex = intIndex
                Else
                    cboselectionReleveExtraitsCompteBancaire.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveExtraitsCompteBancaire.Items.Count > 0 Then
                cboselectionReleveExtraitsCompteBancaire.SelectedIndex = 0
            End If
            'Fin MODIF LE 24/06/2010 pour MANTIS N°2631

        End If

        ' 0 and -1 mean no remembered account, so the account now selected in the combo is taken
        ' as the one to keep.
        If intCompteSelectionReleve = 0 OrElse intCompteSelectionReleve = -1 Then intCompteSelectionReleve = cboselectionReleveExtraitsCompteBancaire.SelectedValue

        'Trier les enregistrements.
        dv.Sort = "DOS_CODE ASC"
        ' Example: if remembered account 1203 is still listed, it is reselected and its bank is
        ' copied to strBanqueReleve. After a company change, 1203 may no longer be listed; the
        ' selection then stays as rebinding left it.
        intIndex = dv.Find(intCompteSelectionReleve)
        If intIndex <> -1 Then
            cboselectionReleveExtraitsCompteBancaire.SelectedValue = dv.Item(intIndex).Item("DOS_CODE")
            objIndex = cboselectionReleveExtraitsCompteBancaire.SelectedIndex
            If objIndex <> -1 Then
                cboselectionReleveExtraitsCompteBancaire.SelectedIndex = objIndex
                ' The bank is read from the sorted view row that matched, so it belongs to the
                ' account just reselected.
                strBanqueReleve = dv.Item(intIndex).Item("DOS_BANQUE")
            End If
        End If

        ' The combo's value becomes the remembered account for the next refresh, including -1 for
        ' the placeholder, which the next call treats as no account.
        intCompteSelectionReleve = cboselectionReleveExtraitsCompteBancaire.SelectedValue

        'Cas particulier ou il existe des sociétés.
        Call MAJRIBREL_RELEVE()
        ' The RIB fields and the month list depend on the account that was just settled, so they
        ' are refreshed only after it.
        Call MAJcboselectionReleveExtraitsMois(False, False)
    End Sub

    ''' <summary>
    ''' Fills the RIB text fields for the selected company and account and keeps the account's
    ''' currency and decimal count in control tags.
    ''' </summary>
    Private Sub MAJRIBREL_RELEVE()
        Dim tableIBAN As New DataTable
        Dim rowIBAN As DataRow = Nothing
        Dim strSelectIBAN As String
        ' The match uses the company code, the account code and the account label. Apostrophes in
        ' the label are doubled to fit inside the SQL string literal. The DirectCast calls rely on
        ' the Int32 and Double column types of the two combos.
        strSelectIBAN = "SELECT DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NBDECIMALE FROM DOMICILIATION_SOCIETE WHERE" & _
                        " DOMICILIATION_SOCIETE.SOC_CODE = " & DirectCast(cboselectionReleveExtraitsSociete.SelectedValue, Integer) & _
                        " AND DOMICILIATION_SOCIETE.DOS_CODE=" & DirectCast(cboselectionReleveExtraitsCompteBancaire.SelectedValue, Double) & _
                        " AND DOMICILIATION_SOCIETE.DOS_INTITULE='" & Replace(cboselectionReleveExtraitsCompteBancaire.Text, "'", "''") & _
                        "' ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"

        tableIBAN = RecupererDonneesBase(strSelectIBAN, ModuleSociete.BDD(), True)
        ' With the "Aucun compte." row, code -1 matches nothing, so the bank fields are cleared;
        ' the tags and label keep the previous account's values.
        If tableIBAN.Rows.Count <> 0 Then
            ' If several rows match, each one overwrites the fields, so the last row's values
            ' remain.
            For Each rowIBAN In tableIBAN.Rows
                teselectionReleveExtraitsCodeBanque.Text = (rowIBAN("DOS_CB"))
                teselectionReleveExtraitsCodeAgence.Text = (rowIBAN("DOS_CG"))
                teselectionReleveExtraitsNumCompte.Text = (rowIBAN("DOS_COMPTE"))
                teselectionReleveExtraitsCleRib.Text = (rowIBAN("DOS_CLERIB"))
                ' The currency is kept in the RIB item's Tag for later use.
                lciselectionReleveExtraitsRib.Tag = rowIBAN("DOS_DEVISE")
                ' The label shows the currency in brackets after the prefix passed through
                ' Traduire. The DirectCast needs DOS_DEVISE to be a non-null string.
                lciselectionReleveExtraitsCompteBancaire.Text = Traduire("Compte bancaire (") & DirectCast(rowIBAN("DOS_DEVISE"), String) & ") :"
                ' The account's number of decimals is stored on the company combo's Tag.
                cboselectionReleveExtraitsSociete.Tag = rowIBAN("DOS_NBDECIMALE")
            Next
        Else
            teselectionReleveExtraitsCodeBanque.Text = String.Empty
            teselectionReleveExtraitsCodeAgence.Text = String.Empty
            teselectionReleveExtraitsNumCompte.Text = String.Empty
            teselectionReleveExtraitsCleRib.Text = String.Empty
        End If
    End Sub
#End Region
#End Region
#End Region

End Module
