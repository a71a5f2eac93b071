' Fills the search-panel combo boxes for the bank-statement screens: detailed and grouped
' operation types, additional-information types, and the company and bank lists of the treasury
' table. Each builder queries a database through BaseDeDonnees.RecupererDonneesBase, copies the
' rows into a fresh two-column DataTable, inserts marker rows at index 0 ("Tous"/"TOUS"/"-- TOUTES
' --" with code -1, "Autres" with -2) and binds the table to the combo. The selection builders
' first compare the combo's current items with a sorted DataView and rebind only when they differ
' or a refresh is forced, then try to restore the previous selection. The treasury panel fills the
' company combo before the bank combo because the bank query reads the company's SelectedValue,
' and both write into the shared strSelectionTabTreso array (slots 0 and 1).
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid

Partial Module Recherche
#Region "Déclaration CHAMPS de RECHERCHE"
#End Region

#Region "Déclaration CHAMPS de SELECTION"
#End Region

#Region "Contrôles"
#End Region

#Region "MAJcbosearchReleveEcrituresTypeOpeDetaille"
    'fonction permettant de mettre à jour le champs type opérations détaillés
    Private Sub MAJcbosearchReleveEcrituresTypeOpeDetaille()
        ' While the language-administration flag is set the method returns at once and the combo
        ' keeps whatever it was bound to.
        If gblnAdministrationDesLanguesEnCours Then Return
        Dim DT_TypeOPeOBP As New DataTable    'déclaration de la table contenant les typesopes
        Dim DT_TypeOPeSI As New DataTable    'déclaration de la table contenant les typesopes du si
        Dim i As Integer
        Dim DR_TypeOPeOBP As DataRow = Nothing
        Dim DR_TypeOpeSI As DataRow = Nothing
        Dim DC_TypeOPeOBP As DataColumn

        i = 0

        DC_TypeOPeOBP = New DataColumn

        'récupération des différents types d'opérations détaillés 
        Dim strRequete As String = "SELECT Operation.ECR_LIBOPE, Operation.ECR_CODEOPE FROM Operation " & _
                        "ORDER BY Operation.ECR_LIBOPE ;"

        ' The query returns the label first and the code second, sorted by label; the positional
        ' copy below relies on that column order.
        DT_TypeOPeOBP = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO)

        'ajout des colonnes dans la nouvelles table
        For i = 0 To 1
            ' Builds a two-column string table (label at index 0, code at index 1) so the copy
            ' loop can assign by position and the combo can bind by these column names.
            DC_TypeOPeOBP = New DataColumn
            Select Case i
                Case 0
                    DC_TypeOPeOBP.DataType = System.Type.GetType("System.String")
                    DC_TypeOPeOBP.ColumnName = "ECR_LIBOPE"
                Case 1
                    DC_TypeOPeOBP.DataType = System.Type.GetType("System.String")
                    DC_TypeOPeOBP.ColumnName = "ECR_CODEOPE"
            End Select
            DT_TypeOPeSI.Columns.Add(DC_TypeOPeOBP)
        Next

        ' Each fetched row is copied into the local table; an empty result leaves only the "Tous"
        ' row added next.
        For Each DR_TypeOPeOBP In DT_TypeOPeOBP.Rows
            DR_TypeOpeSI = DT_TypeOPeSI.NewRow
            DR_TypeOpeSI(0) = DR_TypeOPeOBP(0)
            DR_TypeOpeSI(1) = DR_TypeOPeOBP(1)
            DT_TypeOPeSI.Rows.Add(DR_TypeOpeSI)
        Next

        'ajout éventuel de la ligne tous
        DR_TypeOPeOBP = DT_TypeOPeSI.NewRow
        DR_TypeOPeOBP(0) = "Tous"
        DR_TypeOPeOBP(1) = "-1"
        ' Inserting at index 0 rather than appending keeps "Tous" first even though the other rows
        ' arrive sorted by label.
        DT_TypeOPeSI.Rows.InsertAt(DR_TypeOPeOBP, 0)

        'contenu devant s'afficher
        cbosearchReleveEcrituresTypeOpeDetaille.ValueMember = "ECR_CODEOPE"
        cbosearchReleveEcrituresTypeOpeDetaille.DisplayMember = "ECR_LIBOPE"
        ' DataSource is assigned after ValueMember and DisplayMember, so the binding uses the code
        ' as value and the label as text from the start.
        cbosearchReleveEcrituresTypeOpeDetaille.DataSource = DT_TypeOPeSI

    End Sub
#End Region

#Region "MAJcbosearchReleveEcrituresTypeOpeGroupe"
    'fonction permettant de mettre à jour les types de groupes d'opérations sélectionnés
    Private Sub MAJcbosearchReleveEcrituresTypeOpeGroupe()
        ' Same early exit as the detailed list: nothing is rebuilt during language administration.
        If gblnAdministrationDesLanguesEnCours Then Return
        Dim DT_OperationGroupe As DataTable    'déclaration de la table contenant les types
        Dim DT_TypeOPeSI As New DataTable    'déclaration de la table contenant les typesopes du si
        Dim i As Integer
        Dim DR_TypeOPeSI As DataRow 'déclaration de la ligne de la table
        Dim DR_OperationGroupe As DataRow
        Dim DC_TypeOPeSI As DataColumn

        i = 0

        DC_TypeOPeSI = New DataColumn

        'ajout des colonnes dans la nouvelles table
        For i = 0 To 1
            DC_TypeOPeSI = New DataColumn
            Select Case i
                Case 0
                    DC_TypeOPeSI.DataType = System.Type.GetType("System.String")
                    DC_TypeOPeSI.ColumnName = "LIB_GROUPE_OPE"
                Case 1
                    DC_TypeOPeSI.DataType = System.Type.GetType("System.String")
                    DC_TypeOPeSI.ColumnName = "ECR_CODEOPE"
            End Select
            DT_TypeOPeSI.Columns.Add(DC_TypeOPeSI)
        Next

        'récupération des différents types d'opérations groupés 
        strRequeteSQL = "SELECT * FROM GROUPE_OPERATION;"
        ' strRequeteSQL is a module-level variable, not a local one. Because the query selects
        ' every column, the table must contain LIB_GROUPE_OPE and ECR_CODEOPE, which the loop
        ' reads by name.
        DT_OperationGroupe = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.BPEURO)

        ' The groups are loaded whenever the query returns rows. With none, the list holds just
        ' the "Tous" row.
        If DT_OperationGroupe.Rows().Count > 0 Then
            For Each DR_OperationGroupe In DT_OperationGroupe.Rows
                DR_TypeOPeSI = DT_TypeOPeSI.NewRow
                DR_TypeOPeSI("LIB_GROUPE_OPE") = DR_OperationGroupe("LIB_GROUPE_OPE")
                ' A group with a null code gets an empty string, so it still appears in the list
                ' with an empty value instead of a DBNull.
                If DR_OperationGroupe("ECR_CODEOPE") Is DBNull.Value Then DR_TypeOPeSI("ECR_CODEOPE") = "" Else DR_TypeOPeSI("ECR_CODEOPE") = DR_OperationGroupe("ECR_CODEOPE")
                DT_TypeOPeSI.Rows.Add(DR_TypeOPeSI)
            Next
        End If

        'ajout éventuel de la ligne tous
        DR_TypeOPeSI = DT_TypeOPeSI.NewRow
        DR_TypeOPeSI("LIB_GROUPE_OPE") = "Tous"
        DR_TypeOPeSI("ECR_CODEOPE") = "-1"
        ' "Tous" with code "-1" goes to index 0 after the groups are added, so it is the first
        ' entry whether or not any group exists.
        DT_TypeOPeSI.Rows.InsertAt(DR_TypeOPeSI, 0)

        'contenu devant s'afficher
        cbosearchReleveEcrituresTypeOpeGroupe.ValueMember = "ECR_CODEOPE"
        cbosearchReleveEcrituresTypeOpeGroupe.DisplayMember = "LIB_GROUPE_OPE"
        cbosearchReleveEcrituresTypeOpeGroupe.DataSource = DT_TypeOPeSI

    End Sub
#End Region

#Region "RechercheMAJPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES"
    ''' <summary>
    ''' When a forced refresh is requested, the search fields are reset before the information-type
    ''' combo is rebuilt; the access-path field is set on every call.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        'remise à zéro des différents champs de la recherche (pas la sélection) lors du redémarrage de l'application
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If

        MAJcboselectionReleveInfoComplTypeInformations(False, blnForcerRafraichissementPanel)

        ' The path field always shows the current value of gstrCheminAFB, whatever the combo
        ' outcome.
        meselectionReleveInfoComplCheminAcces.Text = gstrCheminAFB

    End Sub

    ''' <summary>
    ''' Rebuilds the additional-information type combo only when its content changed or a refresh is
    ''' forced, and keeps or resets the selection according to the two flags.
    ''' </summary>
    Private Sub MAJcboselectionReleveInfoComplTypeInformations(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnRefresh As Boolean
        Dim DT_TypeInfoComplementaire As New DataTable
        Dim DT_CboTypeInformations As New DataTable
        Dim DV_CboTypeInformations As DataView
        Dim intIndiceRow As Integer
        Dim DC_CboTypeInformations As DataColumn
        Dim DR_TypeInfoComplementaire As DataRow = Nothing
        Dim DR_CboTypeInformations As DataRow = Nothing

        blnRefresh = False
        intIndiceRow = 0
        DC_CboTypeInformations = New DataColumn

        ' Only a fixed set of operation codes, written out literally in this WHERE clause, is
        ' loaded; a new information type appears in the list only once its code is added here.
        Dim strRequete As String = "SELECT * FROM TYPE_INFO_COMPL WHERE INFO_CODE_OPERATION='88' or INFO_CODE_OPERATION='60' or INFO_CODE_OPERATION='61' or INFO_CODE_OPERATION='81' or INFO_CODE_OPERATION='21' or INFO_CODE_OPERATION='23' or INFO_CODE_OPERATION='63' or INFO_CODE_OPERATION='83' or INFO_CODE_OPERATION='20' or INFO_CODE_OPERATION='41' or INFO_CODE_OPERATION='A3' or INFO_CODE_OPERATION='B3' or INFO_CODE_OPERATION='A4' or INFO_CODE_OPERATION='B4' or INFO_CODE_OPERATION='CB' or INFO_CODE_OPERATION='AR' ORDER BY INFO_LIBELLE_OPERATION;"
        DT_TypeInfoComplementaire = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO)

        ' Creates the label column at index 0 and the code column at index 1, matching the
        ' positional copy below and the Item(1) lookup in the comparison loop.
        For intIndiceRow = 0 To 1
            DC_CboTypeInformations = New DataColumn
            Select Case intIndiceRow
                Case 0
                    DC_CboTypeInformations.DataType = System.Type.GetType("System.String")
                    DC_CboTypeInformations.ColumnName = "INFO_LIBELLE_OPERATION"
                Case 1
                    DC_CboTypeInformations.DataType = System.Type.GetType("System.String")
                    DC_CboTypeInformations.ColumnName = "INFO_CODE_OPERATION"
            End Select
            DT_CboTypeInformations.Columns.Add(DC_CboTypeInformations)
        Next

        For Each DR_TypeInfoComplementaire In DT_TypeInfoComplementaire.Rows
            DR_CboTypeInformations = DT_CboTypeInformations.NewRow
            DR_CboTypeInformations(0) = DR_TypeInfoComplementaire("INFO_LIBELLE_OPERATION")
            DR_CboTypeInformations(1) = DR_TypeInfoComplementaire("INFO_CODE_OPERATION")
            DT_CboTypeInformations.Rows.Add(DR_CboTypeInformations)
        Next

        'ajout d'une ligne autre
        DR_CboTypeInformations = DT_CboTypeInformations.NewRow
        DR_CboTypeInformations(0) = "Autres"
        DR_CboTypeInformations(1) = "-2"
        ' "Autres" (-2) is inserted at 0 first; "TOUS" is inserted at 0 afterwards and pushes it
        ' to index 1, giving the order TOUS, Autres, then the database rows.
        DT_CboTypeInformations.Rows.InsertAt(DR_CboTypeInformations, 0)

        'ajout d'une ligne tous
        DR_CboTypeInformations = DT_CboTypeInformations.NewRow
        DR_CboTypeInformations(0) = "TOUS"
        DR_CboTypeInformations(1) = "-1"
        DT_CboTypeInformations.Rows.InsertAt(DR_CboTypeInformations, 0)

        'gestion de la recherche de la ligne contenant le code sélectionné
        DV_CboTypeInformations = New DataView(DT_CboTypeInformations)
        ' Sorting the view on the code makes DataView.Find search by code, which is what the
        ' comparison loop passes (_drv.Item(1)).
        DV_CboTypeInformations.Sort = "INFO_CODE_OPERATION ASC"
        If blnForcerRafraichissementPanel = False Then
            ' With no forced refresh, the combo is rebound only if it is empty, holds a different
            ' number of rows, or holds a code no longer found. Example: 18 items in the combo, 18
            ' rows in the new table and every code found leave blnRefresh False, so the binding
            ' and the selection stay untouched.
            If cboselectionReleveInfoComplTypeInformations.Items.Count > 0 And cboselectionReleveInfoComplTypeInformations.Items.Count = DV_CboTypeInformations.Table.Rows.Count Then
                For Each _drv As DataRowView In cboselectionReleveInfoComplTypeInformations.Items
                    If DV_CboTypeInformations.Find(_drv.Item(1)) = -1 Then
                        blnRefresh = True
                        Exit For
                    End If
                Next
            Else
                blnRefresh = True
            End If
        Else
            blnRefresh = True
        End If

        If blnRefresh Then
            If blnForcerRafraichissementPanel Then
                intIndiceRow = 0
            Else
                ' The previous SelectedValue is read here, before the DataSource assignment below
                ' replaces the items, and located in the code-sorted view.
                intIndiceRow = IndexDansTableDeLaVue(DV_CboTypeInformations, cboselectionReleveInfoComplTypeInformations.SelectedValue)
            End If

            cboselectionReleveInfoComplTypeInformations.ValueMember = "INFO_CODE_OPERATION"
            cboselectionReleveInfoComplTypeInformations.DisplayMember = "INFO_LIBELLE_OPERATION"
            cboselectionReleveInfoComplTypeInformations.DataSource = DT_CboTypeInformations

            'gestion de l'affichage
            If blnDropDownCombo And cboselectionReleveInfoComplTypeInformations.Items.Count > 0 Then
                ' The earlier position is restored only when a drop-down is requested, the value
                ' was found and no refresh was forced; otherwise "TOUS" at index 0 is selected.
                If Not intIndiceRow = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionReleveInfoComplTypeInformations.SelectedIndex = intIndiceRow
                Else
                    cboselectionReleveInfoComplTypeInformations.SelectedIndex = 0
                End If
            Else
                ' Without the drop-down flag, a rebind always selects index 0 ("TOUS"), even if
                ' the previous value still exists.
                If cboselectionReleveInfoComplTypeInformations.Items.Count > 0 Then cboselectionReleveInfoComplTypeInformations.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region

#Region "RechercheMAJPanelRechercheREL_TABLEAU_DE_TRESORERIE"
    ''' <summary>
    ''' Calls run in dependency order: the company combo first, then the bank combo, which reads the
    ''' company selection. Company and bank are called with the drop-down flag False, so whenever
    ''' they rebind they end on their first row.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheREL_TABLEAU_DE_TRESORERIE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal blnConsolidation As Boolean = False)

        'remise à zéro des différents champs de la recherche (pas la sélection) lors du redémarrage de l'application
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If

        'alimentation de la combo des sociétés avec une restriction sur l'utilisateur concerné
        MAJcboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE(False, blnForcerRafraichissementPanel)

        'alimenation liste contenant les banques de la société sélectionnée
        MAJcboBanqueREL_TABLEAU_DE_TRESORERIE(False, blnForcerRafraichissementPanel)

        'alimentation de la liste des comptes bancaires en fonction de la société et de la banque sélectionnée (false->pas bombairdement de la liste)
        MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE(False, blnForcerRafraichissementPanel)

        'alimentation de la combo des devises
        MAJcboDeviseREL_TABLEAU_DE_TRESORERIE(False, blnForcerRafraichissementPanel)

        'alimentation de la combo des périodes
        MAJcboPeriodeREL_TABLEAU_DE_TRESORERIE()

        'mise à jour de la date sélectionnée à chaque changement de sélection générale
        MAJDateSelectionnee()

        'mise à jour du groupe de compte sélectionné
        MAJlueGroupeCompteREL_TABLEAU_DE_TRESORERIE()

    End Sub

    ''' <summary>
    ''' Fills the company combo with companies that have a domiciliation linked to an issuer of
    ''' application TRVW, then publishes the selected code to gintSocieteSelectionne and
    ''' strSelectionTabTreso(0).
    ''' </summary>
    Private Sub MAJcboSocietePanelRechercheREL_TABLEAU_DE_TRESORERIE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnRefresh As Boolean
        Dim DT_Societe As New DataTable
        Dim DT_CboSociete As New DataTable
        Dim DV_CboSociete As DataView
        Dim intIndiceRow As Integer
        Dim DC_CboSociete As DataColumn
        Dim DR_Societe As DataRow = Nothing
        Dim DR_CboSociete As DataRow = Nothing

        blnRefresh = False
        intIndiceRow = 0
        DC_CboSociete = New DataColumn

        Dim strRequete As String
        Dim strCondition As String = ""
        ' When the restriction flag is set, gstrListeComptes is pasted as is into an IN clause on
        ' DOS_CODE, so it must already be a valid comma-separated list for the SQL to run.
        If gblnRestreindreSociete Then strCondition = " domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
        ' DISTINCT removes the repeats produced when one company has several domiciliations or
        ' issuers in the join.
        strRequete = "SELECT DISTINCT societe.SOC_NOM, domiciliation_societe.SOC_CODE FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strCondition & "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' ORDER BY societe.SOC_NOM;"
        ' This query runs on the database of the company module, not on BPEURO like the operation
        ' lists.
        DT_Societe = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)

        For intIndiceRow = 0 To 1
            DC_CboSociete = New DataColumn
            Select Case intIndiceRow
                Case 0
                    DC_CboSociete.DataType = System.Type.GetType("System.String")
                    DC_CboSociete.ColumnName = "SOC_NOM"
                Case 1
                    ' SOC_CODE is an Int32 column, so the "-- TOUTES --" marker is stored as the
                    ' integer -1, and the later CInt and DirectCast to Integer on SelectedValue
                    ' get an integer.
                    DC_CboSociete.DataType = System.Type.GetType("System.Int32")
                    DC_CboSociete.ColumnName = "SOC_CODE"
            End Select
            DT_CboSociete.Columns.Add(DC_CboSociete)
        Next

        For Each DR_Societe In DT_Societe.Rows
            DR_CboSociete = DT_CboSociete.NewRow
            DR_CboSociete(0) = DR_Societe(0)
            DR_CboSociete(1) = DR_Societe(1)
            DT_CboSociete.Rows.Add(DR_CboSociete)
        Next

        'ajout de la ligne toutes
        DR_CboSociete = DT_CboSociete.NewRow
        DR_CboSociete(0) = "-- TOUTES --"
        DR_CboSociete(1) = -1
        DT_CboSociete.Rows.InsertAt(DR_CboSociete, 0)

        'gestion de la recherche de la ligne contenant le code société
        DV_CboSociete = New DataView(DT_CboSociete)
        ' The comparison loop looks up each current item by name (_drv.Item(0)), so the view is
        ' sorted on SOC_NOM for this check.
        DV_CboSociete.Sort = "SOC_NOM ASC"
        If blnForcerRafraichissementPanel = False Then
            If cboselectionReleveTabTresoSociete.Items.Count > 0 And cboselectionReleveTabTresoSociete.Items.Count = DV_CboSociete.Table.Rows.Count Then
                For Each _drv As DataRowView In cboselectionReleveTabTresoSociete.Items
                    If DV_CboSociete.Find(_drv.Item(0)) = -1 Then
                        blnRefresh = True
                        Exit For
                    End If
                Next
            Else
                blnRefresh = True
            End If
        Else
            blnRefresh = True
        End If

        If blnRefresh Then
            If blnForcerRafraichissementPanel Then
                intIndiceRow = 0
            Else
                ' The view is re-sorted on SOC_CODE because the previous SelectedValue is a
                ' company code, not a name.
                DV_CboSociete.Sort = "SOC_CODE ASC"
                intIndiceRow = IndexDansTableDeLaVue(DV_CboSociete, cboselectionReleveTabTresoSociete.SelectedValue)
            End If

            'initialisation de la combo des sociétés
            cboselectionReleveTabTresoSociete.ValueMember = "SOC_CODE"
            cboselectionReleveTabTresoSociete.DisplayMember = "SOC_NOM"
            cboselectionReleveTabTresoSociete.DataSource = DT_CboSociete

            'gestion de l'affichage
            If blnDropDownCombo And cboselectionReleveTabTresoSociete.Items.Count > 0 Then
                If Not intIndiceRow = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionReleveTabTresoSociete.SelectedIndex = intIndiceRow
                Else
                    cboselectionReleveTabTresoSociete.SelectedIndex = 0
                End If
            Else
                If cboselectionReleveTabTresoSociete.Items.Count > 0 Then cboselectionReleveTabTresoSociete.SelectedIndex = 0
            End If
        End If

        'récupération du code société sélectionné
        gintSocieteSelectionne = CInt(cboselectionReleveTabTresoSociete.SelectedValue)
        ' Runs whether or not a rebind happened: the current company code goes into the global
        ' (line above) and into slot 0 of strSelectionTabTreso, where "-- TOUTES --" gives -1 and
        ' "-1".
        strSelectionTabTreso(0) = CStr(cboselectionReleveTabTresoSociete.SelectedValue)
    End Sub

    ''' <summary>
    ''' Fills the bank combo for the company chosen in the company combo, so the company combo must
    ''' be filled first; the result is published to strBanqueReleve and strSelectionTabTreso(1).
    ''' </summary>
    Private Sub MAJcboBanqueREL_TABLEAU_DE_TRESORERIE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If Not cboselectionReleveTabTresoSociete Is Nothing Then
            ' With no selected company the method leaves at once, so the bank combo,
            ' strBanqueReleve and strSelectionTabTreso(1) keep their earlier values.
            If cboselectionReleveTabTresoSociete.SelectedValue Is Nothing Then Exit Sub
            'gestion booléenne de rafraichissement
            Dim blnRefresh As Boolean
            Dim DT_Banque As New DataTable
            Dim DT_CboBanque As New DataTable
            Dim DV_CboBanque As DataView
            Dim intIndiceRow As Integer
            Dim DC_CboBanque As DataColumn
            Dim DR_Banque As DataRow = Nothing
            Dim DR_CboBanque As DataRow = Nothing

            blnRefresh = False
            intIndiceRow = 0
            DC_CboBanque = New DataColumn

            Dim strRequete As String
            Dim strCondition As String = ""
            If gblnRestreindreSociete Then strCondition = " Domiciliation_Societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
            ' The company value is a boxed Integer (Int32 column), which is why DirectCast works.
            ' The -1 marker selects the second query, which lists the TRVW banks of every company
            ' instead of one.
            If DirectCast(cboselectionReleveTabTresoSociete.SelectedValue, Integer) <> -1 Then
                strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCondition & "no_emetteur.APPL_CODE='TRVW' AND Domiciliation_Societe.SOC_CODE=" & DirectCast(cboselectionReleveTabTresoSociete.SelectedValue, Integer).ToString & " ORDER BY Domiciliation_Societe.DOS_BANQUE;"
            Else
                strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCondition & "no_emetteur.APPL_CODE='TRVW' ORDER BY Domiciliation_Societe.DOS_BANQUE;"
            End If
            DT_Banque = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)

            For intIndiceRow = 0 To 1
                DC_CboBanque = New DataColumn
                Select Case intIndiceRow
                    Case 0
                        DC_CboBanque.DataType = System.Type.GetType("System.String")
                        DC_CboBanque.ColumnName = "DOS_BANQUE"
                    Case 1
                        DC_CboBanque.DataType = System.Type.GetType("System.String")
                        ' The second column holds a copy of the bank name and serves as the value
                        ' member, so the selected value is the bank name itself, or "-1" for the
                        ' marker row.
                        DC_CboBanque.ColumnName = "DOS_BANQUEBIS"
                End Select
                DT_CboBanque.Columns.Add(DC_CboBanque)
            Next

            For Each DR_Banque In DT_Banque.Rows
                DR_CboBanque = DT_CboBanque.NewRow
                DR_CboBanque(0) = DR_Banque(0)
                DR_CboBanque(1) = DR_Banque(0)    'contient un double de la dos_banque
                DT_CboBanque.Rows.Add(DR_CboBanque)
            Next

            'ajout de la ligne toutes
            DR_CboBanque = DT_CboBanque.NewRow
            DR_CboBanque(0) = "-- TOUTES --"
            DR_CboBanque(1) = "-1"
            DT_CboBanque.Rows.InsertAt(DR_CboBanque, 0)

            'gestion de la recherche de la ligne contenant le code de la banque
            DV_CboBanque = New DataView(DT_CboBanque)
            ' Sorted on the displayed bank name, because the comparison loop looks up each item by
            ' Item(0), the name.
            DV_CboBanque.Sort = "DOS_BANQUE ASC"
            If blnForcerRafraichissementPanel = False Then
                If cboselectionReleveTabTresoBanque.Items.Count > 0 And cboselectionReleveTabTresoBanque.Items.Count = DV_CboBanque.Table.Rows.Count Then
                    For Each _drv As DataRowView In cboselectionReleveTabTresoBanque.Items
                        If DV_CboBanque.Find(_drv.Item(0)) = -1 Then
                            blnRefresh = True
                            Exit For
                        End If
                    Next
                Else
                    blnRefresh = True
                End If
            Else
                blnRefresh = True
            End If

            If blnRefresh Then
                If blnForcerRafraichissementPanel Then
                    intIndiceRow = 0
                Else
                    ' The previous value is a bank name, and the view is sorted on bank names, so
                    ' Find returns the matching view position or -1 when that bank is no longer
                    ' offered.
                    intIndiceRow = DV_CboBanque.Find(cboselectionReleveTabTresoBanque.SelectedValue)
                End If

                'initialisation de la combo des banques
                cboselectionReleveTabTresoBanque.ValueMember = "DOS_BANQUEBIS"
                cboselectionReleveTabTresoBanque.DisplayMember = "DOS_BANQUE"
                cboselectionReleveTabTresoBanque.DataSource = DT_CboBanque

                'gestion de l'affichage
                If blnDropDownCombo And cboselectionReleveTabTresoBanque.Items.Count > 0 Then
                    If Not intIndiceRow = -1 And Not blnForcerRafraichissementPanel Then
                        cboselectionReleveTabTresoBanque.SelectedIndex = intIndiceRow
                    Else
                        cboselectionReleveTabTresoBanque.SelectedIndex = 0
                    End If
                Else
                    If cboselectionReleveTabTresoBanque.Items.Count > 0 Then cboselectionReleveTabTresoBanque.SelectedIndex = 0
                End If
            End If

            'récupération du code banque sélectionné
            If DirectCast(cboselectionReleveTabTresoBanque.SelectedValue, String) <> "-1" Then
                ' Any value other than "-1" is a bank name and is copied into both strBanqueReleve
                ' and slot 1 of the shared selection array.
                strBanqueReleve = CStr(cboselectionReleveTabTresoBanque.SelectedValue)
                strSelectionTabTreso(1) = CStr(cboselectionReleveTabTresoBanque.SelectedValue)
            Else
                ' The "-- TOUTES --" row stores "-1", as for the company.
                strBanqueReleve = "-1"
                strSelectionTabTreso(1) = "-1"
            End If
        End If
    End Sub
#End Region

End Module
