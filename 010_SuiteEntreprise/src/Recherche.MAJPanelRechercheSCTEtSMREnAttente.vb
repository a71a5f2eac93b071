' Refreshes the search-panel drop-down lists for SEPA credit transfer beneficiary groups, pending
' credit transfers and pending SEPAmail requests, reading their values from the module databases.
' Each MAJ method follows the same path: it reads distinct values with
' TurboDLL.BaseDeDonnees.RecupererDonneesBase, copies them into a new typed DataTable, adds a
' placeholder row, and builds a sorted DataView that is used only for lookups. The view is
' compared with the combo's current items. The combo is rebound only when its set of values
' changed or a refresh is forced, and otherwise its current selection is left alone. The
' RechercheMAJPanelRecherche wrappers chain these refreshes for each panel, and most of them call
' RechercheInitRecherche first when a forced refresh is requested. They share the module's combos,
' gintSocieteSelectionne and the salary-visibility check isProfilAutoriseVisuVirementsSalaire.
Option Strict Off
Option Explicit On

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator

Imports DevExpress.Data.Utils
Imports Proxy_DalmeTec.Serveur

Imports System.IO.Directory
Imports Proxy_DalmeTec.XMLSec
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports TurboDLL.TypeRessource
Imports EbicsSecurityClientNet

Partial Module Recherche


#Region "Classes"

#End Region

#Region "Propriétés publiques"


#End Region

#Region "Publiques"

#End Region

#Region "Privé"

    ''' <summary>
    ''' Fills the beneficiary-group combo of the credit transfer search only while the group check
    ''' box is ticked; when it is unticked the combo is disabled and its contents are kept.
    ''' blnDropDownCombo decides whether the previous selection is restored after a rebind, and
    ''' blnForcerRafraichissementCombo forces a rebind with the first row selected. Unlike the other
    ''' group combos in this module, it does not hide groups whose name starts with SALAIRE.
    ''' </summary>
    Private Sub MAJcbosearchEuroVirBeneficiairesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        Dim blnAjouterLigne As Boolean
        Dim objTableEuroVirGroupe As DataTable
        Dim dtrRowEuroVirGroupe As DataRow
        Dim dtrNewRowEuroVirGroupe As DataRow
        Dim dcoDataColumnEuroVirGroupe As DataColumn
        Dim objDataTableEuroVirGroupe As DataTable
        Dim objTypeColonneEuroVirGroupe As Type
        Dim objDataViewEuroVirGroupe As DataView
        Dim lngPositionCboSelectionEuroVirBeneficiaires As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrEuroVirGroupe As DataRowView

        'Cas Combo Groupe disponible et check grisé
        If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked Then
            cbosearchEuroVirBeneficiairesGroupe.Enabled = True
            'declaration des variables
            objTableEuroVirGroupe = New DataTable
            ' objTableEuroVirGroupe receives the raw query result, while objDataTableEuroVirGroupe
            ' is the table that is bound to the combo.
            objDataTableEuroVirGroupe = New DataTable
            dtrRowEuroVirGroupe = Nothing
            dtrNewRowEuroVirGroupe = Nothing
            blnAjouterLigne = False
            i = 0
            c = 0
            'Création de la colonne REPERE
            dcoDataColumnEuroVirGroupe = New DataColumn

            'Remplissage BO de la table
            objTableEuroVirGroupe = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE " & _
                                                                       "FROM REPERE_BENEFICIAIRE " & _
                                                                       "GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;", TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
            'Remplissage IHM de la table
            objTypeColonneEuroVirGroupe = Type.GetType("System.String")
            dcoDataColumnEuroVirGroupe.DataType = objTypeColonneEuroVirGroupe
            dcoDataColumnEuroVirGroupe.ColumnName = "REPERE"

            objDataTableEuroVirGroupe.Columns.Add(dcoDataColumnEuroVirGroupe)

            ' Copies each distinct REPERE from the GROUP BY query into the single String column of
            ' the bound table, one row per group.
            For Each dtrRowEuroVirGroupe In objTableEuroVirGroupe.Rows
                dtrNewRowEuroVirGroupe = objDataTableEuroVirGroupe.NewRow()
                dtrNewRowEuroVirGroupe.Item(0) = dtrRowEuroVirGroupe.Item(0)
                objDataTableEuroVirGroupe.Rows.Add(dtrNewRowEuroVirGroupe)
            Next

            'Ajout d'une entrée : Aucun groupe si on a aucun groupe de bénéficiaires -->
            If objTableEuroVirGroupe.Rows.Count = 0 Then
                ' The placeholder stops the combo from ending up empty when no group exists. The
                ' test is made on the query result, which is equivalent here because nothing is
                ' filtered out.
                dtrRowEuroVirGroupe = objDataTableEuroVirGroupe.NewRow()
                dtrRowEuroVirGroupe.Item(0) = "Aucun groupe"
                objDataTableEuroVirGroupe.Rows.Add(dtrRowEuroVirGroupe)
            End If

            ' DataView.Find searches the sort key, so the view is sorted on REPERE. The combo
            ' itself is bound to the unsorted table, not to this view.
            objDataViewEuroVirGroupe = New DataView(objDataTableEuroVirGroupe)
            objDataViewEuroVirGroupe.Sort = "REPERE"

            ' Rebinding is skipped only when the combo already holds a non-zero number of items
            ' equal to the new row count and every current item is found in the new view. Example:
            ' combo items A and B against query results A and C give equal counts, but B is not
            ' found, so the combo is rebound.
            If Not blnForcerRafraichissementCombo Then
                'Test si besoins d'une mise à jour des éléments du combo
                If cbosearchEuroVirBeneficiairesGroupe.Items.Count > 0 And _
                              cbosearchEuroVirBeneficiairesGroupe.Items.Count = objDataViewEuroVirGroupe.Table.Rows.Count Then
                    ' The items are DataRowView objects left by the previous binding, and their
                    ' first column holds the value that is compared.
                    For Each mdrEuroVirGroupe In cbosearchEuroVirBeneficiairesGroupe.Items
                        If objDataViewEuroVirGroupe.Find(mdrEuroVirGroupe(0)) = -1 Then
                            blnAjouterLigne = True
                            Exit For
                        End If
                    Next
                Else
                    ' The combo is empty or has a different count, so the list has changed or was
                    ' never bound, and it is rebuilt.
                    blnAjouterLigne = True
                End If
            Else
                blnAjouterLigne = True
            End If

            If blnAjouterLigne Then
                If blnForcerRafraichissementCombo Then
                    lngPositionCboSelectionEuroVirBeneficiaires = 0
                Else
                    ' Find returns the position of the current selection in the sorted view, or -1
                    ' when that value has disappeared from the new list.
                    lngPositionCboSelectionEuroVirBeneficiaires = objDataViewEuroVirGroupe.Find(cbosearchEuroVirBeneficiairesGroupe.SelectedValue)
                End If
                ' Both members point at the single REPERE column, so SelectedValue and the
                ' displayed text are the same string.
                cbosearchEuroVirBeneficiairesGroupe.ValueMember = "REPERE"
                cbosearchEuroVirBeneficiairesGroupe.DisplayMember = "REPERE"
                cbosearchEuroVirBeneficiairesGroupe.DataSource = objDataTableEuroVirGroupe

                ' The saved position is applied only when blnDropDownCombo is True and no refresh
                ' is forced. Every other rebind selects row 0 of the table, which is the first
                ' group returned or the 'Aucun groupe' placeholder.
                If blnDropDownCombo And cbosearchEuroVirBeneficiairesGroupe.Items.Count > 0 Then
                    If Not lngPositionCboSelectionEuroVirBeneficiaires = -1 And Not blnForcerRafraichissementCombo Then
                        cbosearchEuroVirBeneficiairesGroupe.SelectedIndex = lngPositionCboSelectionEuroVirBeneficiaires
                    Else
                        cbosearchEuroVirBeneficiairesGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchEuroVirBeneficiairesGroupe.Items.Count > 0 Then
                    cbosearchEuroVirBeneficiairesGroupe.SelectedIndex = 0
                End If
            End If

        Else
            'Cas Combo Groupe non disponible et check non grisé
            cbosearchEuroVirBeneficiairesGroupe.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the panel for editing a beneficiary group. A forced refresh first resets the
    ''' search through RechercheInitRecherche. The group combo is then refreshed with
    ''' blnDropDownCombo set to False, so after a rebind strNomDuGroupeASelectionner is the way to
    ''' choose which group gets selected.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSCT_GROUPE_BENEF(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()
        End If
        MAJcboselectionEuroVirGroupesDeBenefPourLeGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)
    End Sub

    ''' <summary>
    ''' Refreshes the group combo used to manage beneficiary groups, and enables the delete, modify
    ''' and add-to-group toolbar buttons when at least one group is listed. Groups whose name starts
    ''' with SALAIRE are dropped unless isProfilAutoriseVisuVirementsSalaire allows them. When
    ''' strNomDuGroupeASelectionner is given, it is looked up instead of the current selection, so
    ''' that named group can be selected after the rebind.
    ''' </summary>
    Private Sub MAJcboselectionEuroVirGroupesDeBenefPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        Dim blnAjouterLigneType As Boolean
        Dim objTableType As DataTable
        Dim dtrRowType As DataRow
        Dim dtrNewRowType As DataRow
        Dim dcoDataColumnType As DataColumn
        Dim objDataTableType As DataTable
        Dim objTypeColonneType As Type
        Dim objDataViewType As DataView
        Dim lngPositionCboselectionType As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrTypes As DataRowView

        'declaration des variables
        objTableType = New DataTable
        objDataTableType = New DataTable
        dtrRowType = Nothing
        dtrNewRowType = Nothing
        blnAjouterLigneType = False
        i = 0
        c = 0
        'Création de la colonne BENEF_REPERE
        dcoDataColumnType = New DataColumn

        'Remplissage BO de la table
        objTableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE" & _
                                                                    " FROM Repere_Beneficiaire" & _
                                                                    " GROUP BY Repere_Beneficiaire.BENEF_REPERE;", TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        'Remplissage IHM de la table
        objTypeColonneType = Type.GetType("System.String")
        dcoDataColumnType.DataType = objTypeColonneType
        dcoDataColumnType.ColumnName = "BENEF_REPERE"

        objDataTableType.Columns.Add(dcoDataColumnType)

        For Each dtrRowType In objTableType.Rows
            dtrNewRowType = objDataTableType.NewRow()
            dtrNewRowType.Item(0) = dtrRowType.Item(0)
            ' The name is upper-cased before the test, so 'Salaire…' and 'salaire…' are hidden as
            ' well. Because of OrElse, the profile check runs only for names that start with
            ' SALAIRE.
            If Not dtrRowType.Item(0).ToString.ToUpper.StartsWith("SALAIRE") OrElse isProfilAutoriseVisuVirementsSalaire() Then
                objDataTableType.Rows.Add(dtrNewRowType)
            End If
        Next

        'Ajout d'une entrée : Aucun groupe si on a aucun groupe de bénéficiaires
        If objDataTableType.Rows.Count = 0 Then
            ' This test runs after the salary filter. If every group is a SALAIRE group hidden
            ' from this profile, the combo still shows 'Aucun groupe'. InsertAt with index 0 makes
            ' it the first row.
            dtrRowType = objDataTableType.NewRow()
            dtrRowType.Item(0) = "Aucun groupe"
            objDataTableType.Rows.InsertAt(dtrRowType, 0)
        Else
            ' The three group buttons are turned on only when real groups are listed; this method
            ' does not turn them off in the empty case.
            ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeGroupe, True)
            ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe, True)
        End If

        ' The same change test as the other combos follows, this time keyed on BENEF_REPERE.
        objDataViewType = New DataView(objDataTableType)
        objDataViewType.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            'Test si besoins d'une mise à jour des éléments du combo
            If cboselectionEuroVirGroupesDeBenefPourLeGroupe.Items.Count > 0 And _
                          cboselectionEuroVirGroupesDeBenefPourLeGroupe.Items.Count = objDataViewType.Table.Rows.Count Then
                For Each mdrTypes In cboselectionEuroVirGroupesDeBenefPourLeGroupe.Items
                    If objDataViewType.Find(mdrTypes(0)) = -1 Then
                        blnAjouterLigneType = True
                        Exit For
                    End If
                Next
            Else
                blnAjouterLigneType = True
            End If
        Else
            ' A forced refresh always rebinds, whatever the combo currently holds.
            blnAjouterLigneType = True
        End If

        If blnAjouterLigneType Then
            If blnForcerRafraichissementPanel Then
                lngPositionCboselectionType = 0
            Else
                ' A given group name takes priority over the current selection when the position
                ' is located. Nothing and an empty string both fall back to SelectedValue, because
                ' VB treats an empty String as equal to Nothing in this comparison.
                If Not strNomDuGroupeASelectionner = Nothing Then
                    lngPositionCboselectionType = objDataViewType.Find(strNomDuGroupeASelectionner)
                Else
                    lngPositionCboselectionType = objDataViewType.Find(cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedValue)
                End If
            End If
            cboselectionEuroVirGroupesDeBenefPourLeGroupe.ValueMember = "BENEF_REPERE"
            cboselectionEuroVirGroupesDeBenefPourLeGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionEuroVirGroupesDeBenefPourLeGroupe.DataSource = objDataTableType

            If blnDropDownCombo And cboselectionEuroVirGroupesDeBenefPourLeGroupe.Items.Count > 0 Then
                If Not lngPositionCboselectionType = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedIndex = lngPositionCboselectionType
                Else
                    cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroVirGroupesDeBenefPourLeGroupe.Items.Count > 0 Then
                ' With blnDropDownCombo False, which is how
                ' RechercheMAJPanelRechercheSCT_GROUPE_BENEF calls this method, a named group that
                ' was found is selected; otherwise row 0 is selected. On a forced refresh the
                ' position is set to 0, so row 0 is chosen even when a name is given.
                If Not strNomDuGroupeASelectionner = Nothing And Not lngPositionCboselectionType = -1 Then
                    cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedIndex = lngPositionCboselectionType
                Else
                    cboselectionEuroVirGroupesDeBenefPourLeGroupe.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the SCT groups panel. When a refresh is forced, the search is reset and the group
    ''' combo is rebuilt from scratch. The unforced call that always follows reads the same values
    ''' and normally leaves the combo unchanged, but it still updates the cache notice at the end of
    ''' MAJcboselectionEuroVirEuroVirGroupesGroupe.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSCT_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()

            MAJcboselectionEuroVirEuroVirGroupesGroupe(False, blnForcerRafraichissementPanel)
        End If
        MAJcboselectionEuroVirEuroVirGroupesGroupe(False, False)
    End Sub

    ''' <summary>
    ''' Refreshes the group combo of the SCT groups grid, using the same SALAIRE filter and 'Aucun
    ''' groupe' placeholder as the group-management combo. It then stores the displayed group in
    ''' gstrDataGridLastIntituleGroupe_SCT and tells the user whether amounts for the selected
    ''' company and this group are held in DataGridDictionaryDatatablesMontantBackup.
    ''' </summary>
    Private Sub MAJcboselectionEuroVirEuroVirGroupesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnAjouterLigneType As Boolean
        Dim objTableType As DataTable
        Dim dtrRowType As DataRow
        Dim dtrNewRowType As DataRow
        Dim dcoDataColumnType As DataColumn
        Dim objDataTableType As DataTable
        Dim objTypeColonneType As Type
        Dim objDataViewType As DataView
        Dim lngPositionCboselectionType As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrTypes As DataRowView

        'declaration des variables
        objTableType = New DataTable
        objDataTableType = New DataTable
        dtrRowType = Nothing
        dtrNewRowType = Nothing
        blnAjouterLigneType = False
        i = 0
        c = 0
        'Création de la colonne BENEF_REPERE
        dcoDataColumnType = New DataColumn

        'Remplissage BO de la table
        objTableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE" & _
                                                                    " FROM Repere_Beneficiaire" & _
                                                                    " GROUP BY Repere_Beneficiaire.BENEF_REPERE;", TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Remplissage IHM de la table
        objTypeColonneType = Type.GetType("System.String")
        dcoDataColumnType.DataType = objTypeColonneType
        dcoDataColumnType.ColumnName = "BENEF_REPERE"

        objDataTableType.Columns.Add(dcoDataColumnType)

        For Each dtrRowType In objTableType.Rows
            dtrNewRowType = objDataTableType.NewRow()
            dtrNewRowType.Item(0) = dtrRowType.Item(0)
            ' This is the same SALAIRE filter as in
            ' MAJcboselectionEuroVirGroupesDeBenefPourLeGroupe, and the placeholder below is also
            ' tested after filtering.
            If Not dtrRowType.Item(0).ToString.ToUpper.StartsWith("SALAIRE") OrElse isProfilAutoriseVisuVirementsSalaire() Then
                objDataTableType.Rows.Add(dtrNewRowType)
            End If
        Next

        'Ajout d'une entrée : Aucun groupe si on a aucun groupe de bénéficiaires
        If objDataTableType.Rows.Count = 0 Then
            dtrRowType = objDataTableType.NewRow()
            dtrRowType.Item(0) = "Aucun groupe"
            objDataTableType.Rows.InsertAt(dtrRowType, 0)
        End If

        objDataViewType = New DataView(objDataTableType)
        objDataViewType.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            'Test si besoins d'une mise à jour des éléments du combo
            If cboselectionEuroVirEuroVirGroupesGroupe.Items.Count > 0 And _
                          cboselectionEuroVirEuroVirGroupesGroupe.Items.Count = objDataViewType.Table.Rows.Count Then
                For Each mdrTypes In cboselectionEuroVirEuroVirGroupesGroupe.Items
                    If objDataViewType.Find(mdrTypes(0)) = -1 Then
                        blnAjouterLigneType = True
                        Exit For
                    End If
                Next
            Else
                blnAjouterLigneType = True
            End If
        Else
            blnAjouterLigneType = True
        End If

        If blnAjouterLigneType Then
            If blnForcerRafraichissementPanel Then
                lngPositionCboselectionType = 0
            Else
                lngPositionCboselectionType = objDataViewType.Find(cboselectionEuroVirEuroVirGroupesGroupe.SelectedValue)
            End If
            cboselectionEuroVirEuroVirGroupesGroupe.ValueMember = "BENEF_REPERE"
            cboselectionEuroVirEuroVirGroupesGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionEuroVirEuroVirGroupesGroupe.DataSource = objDataTableType

            ' The saved position is used only when blnDropDownCombo is True.
            ' RechercheMAJPanelRechercheSCT_GROUPES always passes False, so a rebind from that
            ' path lands on row 0.
            If blnDropDownCombo And cboselectionEuroVirEuroVirGroupesGroupe.Items.Count > 0 Then
                If Not lngPositionCboselectionType = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroVirEuroVirGroupesGroupe.SelectedIndex = lngPositionCboselectionType
                Else
                    cboselectionEuroVirEuroVirGroupesGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroVirEuroVirGroupesGroupe.Items.Count > 0 Then
                cboselectionEuroVirEuroVirGroupesGroupe.SelectedIndex = 0
            End If
        End If

        ' This is read after any rebind, so the stored title and the cache key both match the
        ' group now displayed, including when the combo was left untouched.
        gstrDataGridLastIntituleGroupe_SCT = cboselectionEuroVirEuroVirGroupesGroupe.Text
        ' The cache key is "SCT", then the company number, "|", then the group text. For example,
        ' company 3 with group "FOURNISSEURS" gives "SCT3|FOURNISSEURS".
        Dim keyAffichageMontant As String = "SCT" & gintSocieteSelectionne & "|" & cboselectionEuroVirEuroVirGroupesGroupe.Text
        ' The notice needs a title that TurboDLL.General.IsEmpty does not report as empty, an
        ' existing dictionary, and an entry under the key built above. In every other case the
        ' label is set to a single space.
        If Not TurboDLL.General.IsEmpty(gstrDataGridLastIntituleGroupe_SCT, True) AndAlso Not DataGridDictionaryDatatablesMontantBackup Is Nothing AndAlso _
                DataGridDictionaryDatatablesMontantBackup.ContainsKey(keyAffichageMontant) Then
            SCTGroupes_txtReinitialiser.Text = "Données en cache, cliquer sur ""Réinitialiser"" pour revenir aux données par défaut"
        Else
            SCTGroupes_txtReinitialiser.Text = " "
        End If


    End Sub

    ''' <summary>
    ''' Refreshes the pending SCT panel. A forced refresh resets the search and rebuilds the group
    ''' and beneficiary-code combos. The two 'remis' check boxes are then enabled or disabled from
    ''' the current profile, and both combos get an unforced refresh.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSCT_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel Then
            RechercheInitRecherche()

            MAJcboselectionEuroVirEncoursGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionEuroVirEncoursCodeBenef(False, blnForcerRafraichissementPanel)
        End If
        ' Both settings are stored encrypted and are compared with 'oui' after DeCrypter. The
        ' check boxes are disabled only when profile management is on and the profile that
        ' RecupIndexProfils finds for gstrNomUtilisateurProfilEnCours has INTERDIRE_HISTORIQUE set
        ' to 'oui'.
        If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
            ceselectionEuroVirEncoursRemisEtExecutes.Enabled = False
            ceselectionEuroVirEncoursRemisEtNonExecutes.Enabled = False
        Else
            ceselectionEuroVirEncoursRemisEtExecutes.Enabled = True
            ceselectionEuroVirEncoursRemisEtNonExecutes.Enabled = True
        End If

        MAJcboselectionEuroVirEncoursGroupe(False, False)
        MAJcboselectionEuroVirEncoursCodeBenef(False, False)
    End Sub

    ''' <summary>
    ''' Refreshes the group filter of the pending SCT search, using the same SALAIRE filter as the
    ''' other group combos. Instead of 'Aucun groupe', it always puts a 'TOUS' row first, so the
    ''' combo is never empty and row 0 is TOUS.
    ''' </summary>
    Private Sub MAJcboselectionEuroVirEncoursGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnAjouterLigneType As Boolean
        Dim objTableType As DataTable
        Dim dtrRowType As DataRow
        Dim dtrNewRowType As DataRow
        Dim dcoDataColumnType As DataColumn
        Dim objDataTableType As DataTable
        Dim objTypeColonneType As Type
        Dim objDataViewType As DataView
        Dim lngPositionCboselectionType As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrTypes As DataRowView

        'declaration des variables
        objTableType = New DataTable
        objDataTableType = New DataTable
        dtrRowType = Nothing
        dtrNewRowType = Nothing
        blnAjouterLigneType = False
        i = 0
        c = 0
        'Création de la colonne BENEF_REPERE
        dcoDataColumnType = New DataColumn

        'Remplissage BO de la table
        objTableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE" & _
                                                                    " FROM Repere_Beneficiaire" & _
                                                                    " GROUP BY Repere_Beneficiaire.BENEF_REPERE;", TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Remplissage IHM de la table
        objTypeColonneType = Type.GetType("System.String")
        dcoDataColumnType.DataType = objTypeColonneType
        dcoDataColumnType.ColumnName = "BENEF_REPERE"

        objDataTableType.Columns.Add(dcoDataColumnType)

        For Each dtrRowType In objTableType.Rows
            dtrNewRowType = objDataTableType.NewRow()
            dtrNewRowType.Item(0) = dtrRowType.Item(0)
            If Not dtrRowType.Item(0).ToString.ToUpper.StartsWith("SALAIRE") OrElse isProfilAutoriseVisuVirementsSalaire() Then
                objDataTableType.Rows.Add(dtrNewRowType)
            End If
        Next

        'Ajout d'une entrée : TOUS
        dtrRowType = objDataTableType.NewRow()
        ' TOUS is added even when groups exist, so the bound table has one row more than the
        ' filtered query result, and the change test below counts that row too.
        dtrRowType.Item(0) = "TOUS"
        objDataTableType.Rows.InsertAt(dtrRowType, 0)

        objDataViewType = New DataView(objDataTableType)
        objDataViewType.Sort = "BENEF_REPERE"

        If Not blnForcerRafraichissementPanel Then
            'Test si besoins d'une mise à jour des éléments du combo
            If cboselectionEuroVirEncoursGroupe.Items.Count > 0 And _
                          cboselectionEuroVirEncoursGroupe.Items.Count = objDataViewType.Table.Rows.Count Then
                For Each mdrTypes In cboselectionEuroVirEncoursGroupe.Items
                    If objDataViewType.Find(mdrTypes(0)) = -1 Then
                        blnAjouterLigneType = True
                        Exit For
                    End If
                Next
            Else
                blnAjouterLigneType = True
            End If
        Else
            blnAjouterLigneType = True
        End If

        If blnAjouterLigneType Then
            If blnForcerRafraichissementPanel Then
                lngPositionCboselectionType = 0
            Else
                ' IndexDansTableDeLaVue receives the sorted view and the current value. Its result
                ' becomes the combo index, and -1 is treated as not found.
                lngPositionCboselectionType = IndexDansTableDeLaVue(objDataViewType, cboselectionEuroVirEncoursGroupe.SelectedValue)
            End If
            cboselectionEuroVirEncoursGroupe.ValueMember = "BENEF_REPERE"
            cboselectionEuroVirEncoursGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionEuroVirEncoursGroupe.DataSource = objDataTableType

            If blnDropDownCombo And cboselectionEuroVirEncoursGroupe.Items.Count > 0 Then
                If Not lngPositionCboselectionType = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroVirEncoursGroupe.SelectedIndex = lngPositionCboselectionType
                Else
                    cboselectionEuroVirEncoursGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroVirEncoursGroupe.Items.Count > 0 Then
                cboselectionEuroVirEncoursGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the beneficiary-code filter of the pending SCT search for gintSocieteSelectionne.
    ''' The query returns one row per ID_BENEF, carrying the first BENEF_CODE found, limited to
    ''' beneficiaries linked to that company with at least one domiciliation row, and ordered by
    ''' that code. The combo displays the code, but its SelectedValue is the ID.
    ''' </summary>
    Private Sub MAJcboselectionEuroVirEncoursCodeBenef(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnAjouterLigneType As Boolean
        Dim objTableType As DataTable
        Dim dtrRowType As DataRow
        Dim dtrNewRowType As DataRow
        Dim dcoDataColumnType As DataColumn
        Dim objDataTableType As DataTable
        Dim objTypeColonneType As Type
        Dim objDataViewType As DataView
        Dim lngPositionCboselectionType As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrTypes As DataRowView

        'declaration des variables
        objTableType = New DataTable
        objDataTableType = New DataTable
        dtrRowType = Nothing
        dtrNewRowType = Nothing
        blnAjouterLigneType = False
        i = 0
        c = 0

        'Remplissage BO de la table
        objTableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT first(Beneficiaire.BENEF_CODE) AS BENEF_CODE, Beneficiaire.ID_BENEF AS ID_BENEF " & _
                                                                    "FROM Beneficiaire, Domiciliation_Beneficiaire, SOCIETE_Beneficiaire " & _
                                                                    "WHERE Beneficiaire.ID_BENEF=SOCIETE_Beneficiaire.ID_BENEF " & _
                                                                    "AND Domiciliation_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF " & _
                                                                    "AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Beneficiaire.ID_BENEF ORDER BY first(Beneficiaire.BENEF_CODE);", TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Remplissage IHM de la table
        For i = 0 To 1
            'Création des colonnes BENEF_CODE et ID_BENEF
            dcoDataColumnType = New DataColumn

            ' Column 0 is BENEF_CODE as String and column 1 is ID_BENEF as Double, and the copy
            ' loop below depends on the query returning its two columns in that same order.
            Select Case i
                Case 0
                    objTypeColonneType = Type.GetType("System.String")
                    dcoDataColumnType.DataType = objTypeColonneType
                    dcoDataColumnType.ColumnName = "BENEF_CODE"

                Case 1
                    objTypeColonneType = Type.GetType("System.Double")
                    dcoDataColumnType.DataType = objTypeColonneType
                    dcoDataColumnType.ColumnName = "ID_BENEF"
            End Select
            objDataTableType.Columns.Add(dcoDataColumnType)
        Next

        For Each dtrRowType In objTableType.Rows

            dtrNewRowType = objDataTableType.NewRow()

            dtrNewRowType.Item(0) = dtrRowType.Item(0)
            dtrNewRowType.Item(1) = dtrRowType.Item(1)

            'Ajout dans la table de la ligne "bénéficiaire"
            objDataTableType.Rows.Add(dtrNewRowType)
        Next

        'Ajout d'une entrée : TOUS
        dtrRowType = objDataTableType.NewRow()
        dtrRowType.Item(0) = "TOUS"
        ' The ID -1 marks the TOUS row, and it is what SelectedValue gives back when TOUS is
        ' picked.
        dtrRowType.Item(1) = -1
        objDataTableType.Rows.InsertAt(dtrRowType, 0)

        objDataViewType = New DataView(objDataTableType)
        ' The view is sorted by BENEF_CODE for the change test, because the current items are
        ' compared on their first column, which is the code.
        objDataViewType.Sort = "BENEF_CODE"

        If Not blnForcerRafraichissementPanel Then
            'Test si besoins d'une mise à jour des éléments du combo
            If cboselectionEuroVirEncoursCodeBenef.Items.Count > 0 And _
                          cboselectionEuroVirEncoursCodeBenef.Items.Count = objDataViewType.Table.Rows.Count Then
                For Each mdrTypes In cboselectionEuroVirEncoursCodeBenef.Items
                    If objDataViewType.Find(mdrTypes(0)) = -1 Then
                        blnAjouterLigneType = True
                        Exit For
                    End If
                Next
            Else
                blnAjouterLigneType = True
            End If
        Else
            blnAjouterLigneType = True
        End If

        If blnAjouterLigneType Then
            If blnForcerRafraichissementPanel Then
                lngPositionCboselectionType = 0
            Else
                ' The view is re-sorted by ID_BENEF before the lookup, because SelectedValue holds
                ' an ID taken from ValueMember, and the view must be keyed on that same column.
                objDataViewType.Sort = "ID_BENEF"
                lngPositionCboselectionType = IndexDansTableDeLaVue(objDataViewType, cboselectionEuroVirEncoursCodeBenef.SelectedValue)
            End If
            cboselectionEuroVirEncoursCodeBenef.ValueMember = "ID_BENEF"
            cboselectionEuroVirEncoursCodeBenef.DisplayMember = "BENEF_CODE"
            cboselectionEuroVirEncoursCodeBenef.DataSource = objDataTableType

            If blnDropDownCombo And cboselectionEuroVirEncoursCodeBenef.Items.Count > 0 Then
                If Not lngPositionCboselectionType = -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroVirEncoursCodeBenef.SelectedIndex = lngPositionCboselectionType
                Else
                    cboselectionEuroVirEncoursCodeBenef.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroVirEncoursCodeBenef.Items.Count > 0 Then
                cboselectionEuroVirEncoursCodeBenef.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the pending SEPAmail request panel, which has only the execution-date combo. The
    ''' combo is refreshed with blnDropDownCombo False, and no search reset is done, even when a
    ''' refresh is forced.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSMR_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        MAJcbosearchSMREnAttenteDateExecution(False, blnForcerRafraichissementPanel)
    End Sub

    ''' <summary>
    ''' Refreshes the execution-date filter for pending SEPAmail requests. It reads the distinct
    ''' DRE_EXECUTION values of the selected company's DEMANDE_REGLEMENT rows whose REDRE_NUM is
    ''' null, from the ModuleSEPAmailRUBIS database. A missing date is shown as 'Non renseignée',
    ''' and TOUS is placed first.
    ''' </summary>
    Private Sub MAJcbosearchSMREnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim blnAjouterLigneType As Boolean
        Dim objTableType As DataTable
        Dim dtrRowType As DataRow
        Dim dtrNewRowType As DataRow
        Dim dcoDataColumnType As DataColumn
        Dim objDataTableType As DataTable
        Dim objTypeColonneType As Type
        Dim objDataViewType As DataView
        Dim lngPositionCboselectionType As Integer
        Dim i As Integer, c As Integer = 0
        Dim mdrTypes As DataRowView

        'declaration des variables
        objTableType = New DataTable
        objDataTableType = New DataTable
        dtrRowType = Nothing
        dtrNewRowType = Nothing
        blnAjouterLigneType = False
        i = 0
        c = 0
        'Création de la colonne DRE_EXECUTION
        dcoDataColumnType = New DataColumn

        'Remplissage BO de la table
        objTableType = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DEMANDE_REGLEMENT.DRE_EXECUTION AS DRE_EXECUTION" & _
                                                                    " FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.REDRE_NUM IS NULL" & _
                                                                    " AND DEMANDE_REGLEMENT.SOC_CODE=" & gintSocieteSelectionne & _
                                                                    " GROUP BY DEMANDE_REGLEMENT.DRE_EXECUTION;", TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        'Remplissage IHM de la table
        objTypeColonneType = Type.GetType("System.String")
        dcoDataColumnType.DataType = objTypeColonneType
        dcoDataColumnType.ColumnName = "DRE_EXECUTION"

        objDataTableType.Columns.Add(dcoDataColumnType)

        For Each dtrRowType In objTableType.Rows
            ' A NULL date cannot be cut to ten characters, so it is replaced by the text 'Non
            ' renseignée'.
            If dtrRowType.Item(0) Is DBNull.Value Then
                dtrNewRowType = objDataTableType.NewRow()
                dtrNewRowType.Item(0) = "Non renseignée"
                objDataTableType.Rows.Add(dtrNewRowType)
            Else
                dtrNewRowType = objDataTableType.NewRow()
                ' Left keeps the first ten characters of the value's text form, so a 19-character
                ' value keeps characters 1 to 10. The combo shows and compares these shortened
                ' strings.
                dtrNewRowType.Item(0) = Left(dtrRowType.Item(0), 10)
                objDataTableType.Rows.Add(dtrNewRowType)
            End If
        Next

        'Ajout d'une entrée : TOUS
        dtrRowType = objDataTableType.NewRow()
        dtrRowType.Item(0) = "TOUS"
        objDataTableType.Rows.InsertAt(dtrRowType, 0)

        objDataViewType = New DataView(objDataTableType)
        ' The column is a String, so the descending sort follows character order, not calendar
        ' order, and TOUS and 'Non renseignée' are sorted like any other value.
        objDataViewType.Sort = "DRE_EXECUTION DESC"

        If Not blnForcerRafraichissementPanel Then
            'Test si besoins d'une mise à jour des éléments du combo
            If cbosearchSMREnAttenteDateExecution.Items.Count > 0 And _
                          cbosearchSMREnAttenteDateExecution.Items.Count = objDataViewType.Table.Rows.Count Then
                For Each mdrTypes In cbosearchSMREnAttenteDateExecution.Items
                    If objDataViewType.Find(mdrTypes(0)) = -1 Then
                        blnAjouterLigneType = True
                        Exit For
                    End If
                Next
            Else
                blnAjouterLigneType = True
            End If
        Else
            blnAjouterLigneType = True
        End If

        If blnAjouterLigneType Then
            If blnForcerRafraichissementPanel Then
                lngPositionCboselectionType = 0
            Else
                ' A found position is applied only when blnDropDownCombo is True, which
                ' RechercheMAJPanelRechercheSMR_EN_ATTENTE never passes, so a rebind from that
                ' path selects TOUS.
                lngPositionCboselectionType = IndexDansTableDeLaVue(objDataViewType, cbosearchSMREnAttenteDateExecution.SelectedValue)
            End If
            cbosearchSMREnAttenteDateExecution.ValueMember = "DRE_EXECUTION"
            cbosearchSMREnAttenteDateExecution.DisplayMember = "DRE_EXECUTION"
            cbosearchSMREnAttenteDateExecution.DataSource = objDataTableType
            If blnDropDownCombo And cbosearchSMREnAttenteDateExecution.Items.Count > 0 Then
                If Not lngPositionCboselectionType = -1 And Not blnForcerRafraichissementPanel Then
                    cbosearchSMREnAttenteDateExecution.SelectedIndex = lngPositionCboselectionType
                Else
                    cbosearchSMREnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cbosearchSMREnAttenteDateExecution.Items.Count > 0 Then
                cbosearchSMREnAttenteDateExecution.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#Region "Méthodes"

#End Region

#Region "Fonctions"

#End Region

#Region "Evénements"

#End Region

End Module
