' Keeps the filter controls of the MT101 and PRELEVEMENT search panels in line with the database.
' Each combo refresh runs a GROUP BY or join query through RecupererDonneesBase and copies the
' rows into a fresh typed DataTable. Most refreshes add a leading sentinel row such as "TOUS", and
' each wraps the table in a sorted DataView that is used only for lookups. A combo is rebound only
' when the refresh is forced, when its item count differs from the new table, or when one of its
' items is missing from the new data, so repeated calls leave an unchanged list and its selection
' alone. Panel-level routines call RechercheInitRecherche first when forced, then drive the combo
' refreshes and enable or disable checkboxes according to the data and the user's profile.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports TurboDLL
Imports ComponentFactory.Krypton.Toolkit

Partial Module Recherche

#Region "******* Fonctions des options de recherche propres au module MT101 *******"
    ''' <summary>
    ''' Rebuilds the group-marker combo of the MT101 groups panel from the distinct BENEF_REPERE
    ''' values. blnDropDownCombo decides whether the previous selection is restored after a rebind.
    ''' blnForcerRafraichissementPanel skips change detection and always rebinds with the first item
    ''' selected.
    ''' </summary>
    Private Sub MAJcboselectionMT101MT101GroupesSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDatasDistinctDest As New DataTable
        Dim dtDatasDistinctDestDistinct As New DataTable
        Dim dataviewDataTable As DataView
        Dim lignedatadtDatasDistinctDest As DataRow = Nothing
        Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
        Dim blnMAJNecessaireCombo As Boolean = False
        Dim intBouclePourAjouterDesColonnes As Integer = 0

        ' A single String column named like the query alias, so that Sort, Find, ValueMember and
        ' DisplayMember can all refer to the same name.
        Dim colNomPrenomd As New DataColumn

        Dim strRequeteNomPrenomdestinataire As String

        'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cboselectionMT101Mt101GroupesSelectionnezUnGroupe"
        strRequeteNomPrenomdestinataire = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
        "FROM Repere_Beneficiaire " & _
        "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"
        ' The query returns one row per distinct marker. The result is copied below rather than
        ' bound directly, so that values can be reshaped and a placeholder row can be added.
        dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

        colNomPrenomd.DataType = System.Type.GetType("System.String")
        colNomPrenomd.ColumnName = "BENEF_REPERE"
        dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
        For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
            lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
            ' Keeps only the first 10 characters of each marker; for example, a 14-character
            ' marker is listed as its first 10 characters.
            lignedtDatasDistinctDestDistinct.Item(0) = Microsoft.VisualBasic.Left(lignedatadtDatasDistinctDest.Item(0), 10)
            dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
        Next
        ' The "Aucun groupe" placeholder is added only when the query returned nothing, so the
        ' combo is never empty. Unlike the other combos, this one has no "TOUS" row.
        If dtDatasDistinctDest.Rows.Count = 0 Then
            lignedatadtDatasDistinctDest = dtDatasDistinctDestDistinct.NewRow
            lignedatadtDatasDistinctDest.Item(0) = "Aucun groupe"
            dtDatasDistinctDestDistinct.Rows.InsertAt(lignedatadtDatasDistinctDest, 0)
        End If
        ' The view is sorted on the value column because DataView.Find searches the Sort key. The
        ' combo itself is bound to the unsorted table, so the order shown to the user stays the
        ' query order.
        dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
        dataviewDataTable.Sort = "BENEF_REPERE"

        'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cboselectionMT101Mt101GroupesSelectionnezUnGroupe"

        'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cboselectionMT101Mt101GroupesSelectionnezUnGroupe"
        'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cboselectionMT101Mt101GroupesSelectionnezUnGroupe".
        'SI OUI ALORS ON LANCE LA MISE À JOUR
        If Not blnForcerRafraichissementPanel Then
            ' A rebind is skipped only when the combo already has items, holds exactly as many
            ' items as the new table has rows, and every item is found in the view. Example: the
            ' combo holds 3 markers and the query now yields 4 rows, so the counts differ and the
            ' list is rebuilt. On first use Items is empty, so the list is always bound then.
            If cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Items.Count > 0 And cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Items.Count = dataviewDataTable.Table.Rows.Count Then
                ' The items are DataRowView objects because the combo is bound to a DataTable.
                ' Item(0) is the marker value, which is looked up by key in the view.
                For Each dataviewrow As DataRowView In cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Items
                    If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                        'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                        blnMAJNecessaireCombo = True
                        Exit For
                    End If
                Next
            Else
                ' A count mismatch or an empty combo is enough to require a rebind, without
                ' checking the individual values.
                blnMAJNecessaireCombo = True
            End If
        Else
            ' A forced refresh rebinds even when the data is identical.
            blnMAJNecessaireCombo = True
        End If
        'ON MAJ LE CONTENU DE "cboselectionMT101Mt101GroupesSelectionnezUnGroupe" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
        If blnMAJNecessaireCombo Then
            Dim intIndexcombo As Integer
            ' The previous selection is located before DataSource is replaced, because rebinding
            ' changes SelectedValue. Find returns -1 when the old value is no longer present.
            If blnForcerRafraichissementPanel Then intIndexcombo = 0 Else intIndexcombo = dataviewDataTable.Find(cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedValue)
            cboselectionMT101Mt101GroupesSelectionnezUnGroupe.ValueMember = "BENEF_REPERE"
            cboselectionMT101Mt101GroupesSelectionnezUnGroupe.DisplayMember = "BENEF_REPERE"
            cboselectionMT101Mt101GroupesSelectionnezUnGroupe.DataSource = dtDatasDistinctDestDistinct
            ' The old index is restored only in drop-down mode and only when it was found.
            ' Otherwise, and in every rebind outside drop-down mode, the first row is selected:
            ' "Aucun groupe" when there is no group.
            If blnDropDownCombo And cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Items.Count > 0 Then
                If intIndexcombo <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedIndex = intIndexcombo
                Else
                    cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionMT101Mt101GroupesSelectionnezUnGroupe.Items.Count > 0 Then
                cboselectionMT101Mt101GroupesSelectionnezUnGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the MT101 "en cours" panel: the currency, group and beneficiary-code combos, plus
    ''' the two status checkboxes, which depend on the user's profile.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheMT101_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel Then
            ' A forced refresh first resets the search conditions, then forces each of the three
            ' combos to rebind with its first row, the "TOUTES" or "TOUS" sentinel, selected.
            RechercheInitRecherche()
            MAJcboselectionMT101EncoursPourLaDevise(, blnForcerRafraichissementPanel)
            MAJcboselectionMT101EncoursPourLeGroupe(, blnForcerRafraichissementPanel)
            MAJcboselectionMT101EncoursCodeBeneficiaire(, blnForcerRafraichissementPanel)
        End If

        'Gestion de la sécurité (Si profil avec niveau limite : interdiction des accés à la consultation "historique des virements" libre)
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso
            DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then

            ' The two checkboxes are disabled only when profile management is on and the current
            ' user's profile has INTERDIRE_HISTORIQUE. Both settings are decrypted with DeCrypter
            ' and compared to "oui", and AndAlso means the profile lookup runs only when profile
            ' management is on.
            ceselectionMT101EncoursRemisEtExecutes.Enabled = False
            ceselectionMT101EncoursRemisEtNonExecutes.Enabled = False
        Else
            ' In every other case both checkboxes are re-enabled, so a change of profile settings
            ' takes effect on the next refresh.
            ceselectionMT101EncoursRemisEtExecutes.Enabled = True
            ceselectionMT101EncoursRemisEtNonExecutes.Enabled = True
        End If

        ' These unforced calls run after every refresh, including a forced one. Right after a
        ' forced rebind they find identical data and leave the combos untouched. In normal use
        ' they rebind only when the data changed, and then select the first row because
        ' blnDropDownCombo defaults to False.
        MAJcboselectionMT101EncoursPourLaDevise()
        MAJcboselectionMT101EncoursPourLeGroupe()
        MAJcboselectionMT101EncoursCodeBeneficiaire()
    End Sub

    ''' <summary>
    ''' Lists the distinct transfer currencies (VIR_DEVISE) of the currently selected company,
    ''' headed by "TOUTES".
    ''' </summary>
    Private Sub MAJcboselectionMT101EncoursPourLaDevise(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDatasDistinctDest As New DataTable
        Dim dtDatasDistinctDestDistinct As New DataTable
        Dim dataviewDataTable As DataView
        Dim lignedatadtDatasDistinctDest As DataRow = Nothing
        Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
        Dim blnMAJNecessaireCombo As Boolean = False
        Dim intBouclePourAjouterDesColonnes As Integer = 0

        Dim colNomPrenomd As New DataColumn
        Dim strRequeteNomPrenomdestinataire As String

        'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cboselectionMT101EncoursPourLaDevise"
        strRequeteNomPrenomdestinataire = "SELECT VIREMENT.VIR_DEVISE " & _
            "FROM VIREMENT " & _
            "WHERE Virement.SOC_CODE=" & gintSocieteSelectionne & " " & _
            "GROUP BY VIREMENT.VIR_DEVISE;"
        ' The query is limited to gintSocieteSelectionne, so switching company changes the row set
        ' and triggers a rebind on the next call.
        dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

        colNomPrenomd.DataType = System.Type.GetType("System.String")
        colNomPrenomd.ColumnName = "VIR_DEVISE"
        dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
        For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
            lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
            ' Copies the value by column name, where the other combos copy by position.
            lignedtDatasDistinctDestDistinct.Item("VIR_DEVISE") = lignedatadtDatasDistinctDest.Item("VIR_DEVISE")
            dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
        Next
        lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
        ' "TOUTES" is inserted at index 0 of the table, so it is always the first item shown. It
        ' also counts toward the row total compared below.
        lignedtDatasDistinctDestDistinct.Item(0) = "TOUTES"
        dtDatasDistinctDestDistinct.Rows.InsertAt(lignedtDatasDistinctDestDistinct, 0)
        dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
        dataviewDataTable.Sort = "VIR_DEVISE"

        'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cboselectionMT101EncoursPourLaDevise"

        'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cboselectionMT101EncoursPourLaDevise"
        'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cboselectionMT101EncoursPourLaDevise".
        'SI OUI ALORS ON LANCE LA MISE À JOUR
        If Not blnForcerRafraichissementPanel Then
            ' Example: the combo shows TOUTES and EUR (2 items) and the company now has EUR and
            ' USD, so the table holds 3 rows, the counts differ and the list is rebuilt. When the
            ' counts are equal but one currency has been replaced by another, the Find loop
            ' catches the change instead.
            If cboselectionMT101EncoursPourLaDevise.Items.Count > 0 And cboselectionMT101EncoursPourLaDevise.Items.Count = dataviewDataTable.Table.Rows.Count Then
                For Each dataviewrow As DataRowView In cboselectionMT101EncoursPourLaDevise.Items
                    If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                        'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                        blnMAJNecessaireCombo = True
                        Exit For
                    End If
                Next
            Else
                blnMAJNecessaireCombo = True
            End If
        Else
            blnMAJNecessaireCombo = True
        End If
        'ON MAJ LE CONTENU DE "cboselectionMT101EncoursPourLaDevise" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
        If blnMAJNecessaireCombo Then
            Dim intIndexcombo As Integer
            ' IndexDansTableDeLaVue receives the sorted view and the current SelectedValue. A
            ' result of -1 falls back to the first row below.
            If blnForcerRafraichissementPanel Then intIndexcombo = 0 Else intIndexcombo = IndexDansTableDeLaVue(dataviewDataTable, cboselectionMT101EncoursPourLaDevise.SelectedValue)
            cboselectionMT101EncoursPourLaDevise.ValueMember = "VIR_DEVISE"
            cboselectionMT101EncoursPourLaDevise.DisplayMember = "VIR_DEVISE"
            cboselectionMT101EncoursPourLaDevise.DataSource = dtDatasDistinctDestDistinct
            If blnDropDownCombo And cboselectionMT101EncoursPourLaDevise.Items.Count > 0 Then
                If intIndexcombo <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionMT101EncoursPourLaDevise.SelectedIndex = intIndexcombo
                Else
                    cboselectionMT101EncoursPourLaDevise.SelectedIndex = 0
                End If
            ElseIf cboselectionMT101EncoursPourLaDevise.Items.Count > 0 Then
                cboselectionMT101EncoursPourLaDevise.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Follows the same pattern as the MT101 groups combo, but markers are kept whole and a "TOUS"
    ''' row is always placed first.
    ''' </summary>
    Private Sub MAJcboselectionMT101EncoursPourLeGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDatasDistinctDest As New DataTable
        Dim dtDatasDistinctDestDistinct As New DataTable
        Dim dataviewDataTable As DataView
        Dim lignedatadtDatasDistinctDest As DataRow = Nothing
        Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
        Dim blnMAJNecessaireCombo As Boolean = False
        Dim intBouclePourAjouterDesColonnes As Integer = 0

        Dim colNomPrenomd As New DataColumn
        Dim strRequeteNomPrenomdestinataire As String

        'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cboselectionMT101EncoursPourLeGroupe"
        strRequeteNomPrenomdestinataire = "SELECT Repere_Beneficiaire.BENEF_REPERE AS BENEF_REPERE " & _
        "FROM Repere_Beneficiaire " & _
        "GROUP BY Repere_Beneficiaire.BENEF_REPERE;"
        dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

        colNomPrenomd.DataType = System.Type.GetType("System.String")
        colNomPrenomd.ColumnName = "BENEF_REPERE"
        dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
        For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
            lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
            lignedtDatasDistinctDestDistinct.Item(0) = lignedatadtDatasDistinctDest.Item(0)
            dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
        Next
        lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
        ' Because "TOUS" is inserted even when the query returns nothing, this combo always has at
        ' least one item.
        lignedtDatasDistinctDestDistinct.Item(0) = "TOUS"
        dtDatasDistinctDestDistinct.Rows.InsertAt(lignedtDatasDistinctDestDistinct, 0)
        dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
        dataviewDataTable.Sort = "BENEF_REPERE"

        'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cboselectionMT101EncoursPourLeGroupe"

        'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cboselectionMT101EncoursPourLeGroupe"
        'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cboselectionMT101EncoursPourLeGroupe".
        'SI OUI ALORS ON LANCE LA MISE À JOUR
        If Not blnForcerRafraichissementPanel Then
            If cboselectionMT101EncoursPourLeGroupe.Items.Count > 0 And cboselectionMT101EncoursPourLeGroupe.Items.Count = dataviewDataTable.Table.Rows.Count Then
                For Each dataviewrow As DataRowView In cboselectionMT101EncoursPourLeGroupe.Items
                    If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                        'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                        blnMAJNecessaireCombo = True
                        Exit For
                    End If
                Next
            Else
                blnMAJNecessaireCombo = True
            End If
        Else
            blnMAJNecessaireCombo = True
        End If
        'ON MAJ LE CONTENU DE "cboselectionMT101EncoursPourLeGroupe" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
        If blnMAJNecessaireCombo Then
            Dim intIndexcombo As Integer
            If blnForcerRafraichissementPanel Then intIndexcombo = 0 Else intIndexcombo = IndexDansTableDeLaVue(dataviewDataTable, cboselectionMT101EncoursPourLeGroupe.SelectedValue)
            cboselectionMT101EncoursPourLeGroupe.ValueMember = "BENEF_REPERE"
            cboselectionMT101EncoursPourLeGroupe.DisplayMember = "BENEF_REPERE"
            ' After this rebind the displayed order is the query order with "TOUS" first; the
            ' sorted view is used only for lookups.
            cboselectionMT101EncoursPourLeGroupe.DataSource = dtDatasDistinctDestDistinct
            If blnDropDownCombo And cboselectionMT101EncoursPourLeGroupe.Items.Count > 0 Then
                If intIndexcombo <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionMT101EncoursPourLeGroupe.SelectedIndex = intIndexcombo
                Else
                    cboselectionMT101EncoursPourLeGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionMT101EncoursPourLeGroupe.Items.Count > 0 Then
                cboselectionMT101EncoursPourLeGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists the beneficiary codes linked to the selected company. Each item displays BENEF_CODE
    ''' and carries ID_BENEF as its value, with "TOUS" mapped to the ID -1.
    ''' </summary>
    Private Sub MAJcboselectionMT101EncoursCodeBeneficiaire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDatasDistinctDest As New DataTable
        Dim dtDatasDistinctDestDistinct As New DataTable
        Dim dataviewDataTable As DataView
        Dim lignedatadtDatasDistinctDest As DataRow = Nothing
        Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
        Dim blnMAJNecessaireCombo As Boolean = False
        Dim intBouclePourAjouterDesColonnes As Integer = 0

        Dim colNomPrenomd As DataColumn
        Dim strRequeteNomPrenomdestinataire As String

        'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cboselectionMT101EncoursCodeBenef"
        strRequeteNomPrenomdestinataire = "SELECT Beneficiaire.BENEF_CODE AS BENEF_CODE, Beneficiaire.ID_BENEF AS ID_BENEF FROM Beneficiaire, SOCIETE_Beneficiaire WHERE Beneficiaire.ID_BENEF=SOCIETE_Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " ORDER BY Beneficiaire.BENEF_CODE;"
        dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A new DataColumn is created on each pass because an instance already added to the table
        ' cannot be added again. Column 0 is BENEF_CODE (String) and column 1 is ID_BENEF
        ' (Double), which matches the SELECT order used by the positional copy below.
        For intBouclePourAjouterDesColonnes = 0 To 1
            colNomPrenomd = New DataColumn
            Select Case intBouclePourAjouterDesColonnes
                Case 0
                    colNomPrenomd.DataType = System.Type.GetType("System.String")
                    colNomPrenomd.ColumnName = "BENEF_CODE"
                Case 1
                    colNomPrenomd.DataType = System.Type.GetType("System.Double")
                    colNomPrenomd.ColumnName = "ID_BENEF"
            End Select
            dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
        Next
        For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
            lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
            ' The positional copy relies on the query selecting BENEF_CODE first and ID_BENEF
            ' second.
            lignedtDatasDistinctDestDistinct.Item(0) = lignedatadtDatasDistinctDest.Item(0)
            lignedtDatasDistinctDestDistinct.Item(1) = lignedatadtDatasDistinctDest.Item(1)
            dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
        Next
        lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
        lignedtDatasDistinctDestDistinct.Item(0) = "TOUS"
        ' -1 is the value SelectedValue reports when "TOUS" is chosen. It is stored in the Double
        ' column as -1.
        lignedtDatasDistinctDestDistinct.Item(1) = -1
        dtDatasDistinctDestDistinct.Rows.InsertAt(lignedtDatasDistinctDestDistinct, 0)
        dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
        ' Change detection compares codes, so the view is first sorted on BENEF_CODE; this lets
        ' Find look up Item(0) of each existing item.
        dataviewDataTable.Sort = "BENEF_CODE"

        'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cboselectionMT101EncoursCodeBenef"

        'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cboselectionMT101EncoursCodeBenef"
        'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cboselectionMT101EncoursCodeBenef".
        'SI OUI ALORS ON LANCE LA MISE À JOUR
        If Not blnForcerRafraichissementPanel Then
            If cboselectionMT101EncoursCodeBenef.Items.Count > 0 And cboselectionMT101EncoursCodeBenef.Items.Count = dataviewDataTable.Table.Rows.Count Then
                For Each dataviewrow As DataRowView In cboselectionMT101EncoursCodeBenef.Items
                    If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                        'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                        blnMAJNecessaireCombo = True
                        Exit For
                    End If
                Next
            Else
                blnMAJNecessaireCombo = True
            End If
        Else
            blnMAJNecessaireCombo = True
        End If
        'ON MAJ LE CONTENU DE "cboselectionMT101EncoursCodeBenef" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
        If blnMAJNecessaireCombo Then
            Dim intIndexcombo As Integer
            ' Before the previous selection is restored, the view is re-sorted on ID_BENEF,
            ' because SelectedValue holds an ID from the existing binding. For example, a selected
            ' ID of 42 is searched among the IDs, not among the codes.
            dataviewDataTable.Sort = "ID_BENEF"
            If blnForcerRafraichissementPanel Then intIndexcombo = 0 Else intIndexcombo = IndexDansTableDeLaVue(dataviewDataTable, cboselectionMT101EncoursCodeBenef.SelectedValue)
            cboselectionMT101EncoursCodeBenef.ValueMember = "ID_BENEF"
            cboselectionMT101EncoursCodeBenef.DisplayMember = "BENEF_CODE"
            cboselectionMT101EncoursCodeBenef.DataSource = dtDatasDistinctDestDistinct
            If blnDropDownCombo And cboselectionMT101EncoursCodeBenef.Items.Count > 0 Then
                If intIndexcombo <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionMT101EncoursCodeBenef.SelectedIndex = intIndexcombo
                Else
                    cboselectionMT101EncoursCodeBenef.SelectedIndex = 0
                End If
            ElseIf cboselectionMT101EncoursCodeBenef.Items.Count > 0 Then
                cboselectionMT101EncoursCodeBenef.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The pending-debit panel has only the execution-date combo. blnDropDownCombo is passed as
    ''' False, so any rebind selects the first row.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        MAJcbosearchPrelEnAttenteDateExecution(False, blnForcerRafraichissementPanel)
    End Sub

    ''' <summary>
    ''' Lists the distinct execution dates of the current company's PRELEVEMENT rows that have no
    ''' REP_NUM, headed by "TOUS".
    ''' </summary>
    Private Sub MAJcbosearchPrelEnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtDatasDistinctDest As New DataTable
        Dim dtDatasDistinctDestDistinct As New DataTable
        Dim dataviewDataTable As DataView
        Dim lignedatadtDatasDistinctDest As DataRow = Nothing
        Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
        Dim blnMAJNecessaireCombo As Boolean = False
        Dim intBouclePourAjouterDesColonnes As Integer = 0

        Dim colNomPrenomd As New DataColumn
        Dim strRequeteNomPrenomdestinataire As String

        'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cbosearchPrelEnAttenteDateExecution"
        strRequeteNomPrenomdestinataire = "SELECT PRELEVEMENT.PRE_EXECUTION AS PRE_EXECUTION " & _
        "FROM PRELEVEMENT " & _
        "WHERE PRELEVEMENT.REP_NUM IS NULL " & _
        "AND PRELEVEMENT.SOC_CODE=" & gintSocieteSelectionne & " " & _
        "GROUP BY PRELEVEMENT.PRE_EXECUTION;"
        ' This combo reads the prélèvement module's database, not the MT101 one.
        dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        colNomPrenomd.DataType = System.Type.GetType("System.String")
        colNomPrenomd.ColumnName = "PRE_EXECUTION"
        dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
        For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
            ' A missing date becomes the label "Non renseignée", so the String column never holds
            ' DBNull and Find can match the label like any other value.
            If lignedatadtDatasDistinctDest.Item(0) Is DBNull.Value Then
                lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
                lignedtDatasDistinctDestDistinct.Item(0) = "Non renseignée"
                dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
            Else
                lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
                ' Every other value is converted to text and cut to its first 10 characters.
                lignedtDatasDistinctDestDistinct.Item(0) = Microsoft.VisualBasic.Left(lignedatadtDatasDistinctDest.Item(0), 10)
                dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
            End If
        Next
        lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
        lignedtDatasDistinctDestDistinct.Item(0) = "TOUS"
        ' "TOUS" goes to index 0 of the table, so it is shown first whatever the date order.
        dtDatasDistinctDestDistinct.Rows.InsertAt(lignedtDatasDistinctDestDistinct, 0)
        dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
        ' The descending sort serves only Find; the combo shows the query order with "TOUS" at the
        ' top.
        dataviewDataTable.Sort = "PRE_EXECUTION DESC"

        'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cbosearchPrelEnAttenteDateExecution"

        'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cbosearchPrelEnAttenteDateExecution"
        'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cbosearchPrelEnAttenteDateExecution".
        'SI OUI ALORS ON LANCE LA MISE À JOUR
        If Not blnForcerRafraichissementPanel Then
            ' A new execution date adds a row to the table, so the counts no longer match and the
            ' combo is rebound.
            If cbosearchPrelEnAttenteDateExecution.Items.Count > 0 And cbosearchPrelEnAttenteDateExecution.Items.Count = dataviewDataTable.Table.Rows.Count Then
                For Each dataviewrow As DataRowView In cbosearchPrelEnAttenteDateExecution.Items
                    If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                        'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                        blnMAJNecessaireCombo = True
                        Exit For
                    End If
                Next
            Else
                blnMAJNecessaireCombo = True
            End If
        Else
            blnMAJNecessaireCombo = True
        End If
        'ON MAJ LE CONTENU DE "cbosearchPrelEnAttenteDateExecution" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
        If blnMAJNecessaireCombo Then
            Dim intIndexcombo As Integer
            ' A date that no longer appears among pending debits yields -1, which leads to the
            ' first row being selected.
            If blnForcerRafraichissementPanel Then intIndexcombo = 0 Else intIndexcombo = IndexDansTableDeLaVue(dataviewDataTable, cbosearchPrelEnAttenteDateExecution.SelectedValue)
            cbosearchPrelEnAttenteDateExecution.ValueMember = "PRE_EXECUTION"
            cbosearchPrelEnAttenteDateExecution.DisplayMember = "PRE_EXECUTION"
            cbosearchPrelEnAttenteDateExecution.DataSource = dtDatasDistinctDestDistinct
            If blnDropDownCombo And cbosearchPrelEnAttenteDateExecution.Items.Count > 0 Then
                If intIndexcombo <> -1 And Not blnForcerRafraichissementPanel Then
                    cbosearchPrelEnAttenteDateExecution.SelectedIndex = intIndexcombo
                Else
                    cbosearchPrelEnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cbosearchPrelEnAttenteDateExecution.Items.Count > 0 Then
                cbosearchPrelEnAttenteDateExecution.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the group filter of the destinataires panel according to whether any destinataire
    ''' group exists. A forced refresh only resets the search conditions and leaves these controls
    ''' unchanged.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_DESTINATAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If Not blnForcerRafraichissementPanel Then
            Dim datatableDest As New DataTable
            Dim strRepereGroupeDest As String
            strRepereGroupeDest = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE FROM REPERE_DESTINATAIRE GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"
            ' Only the row count of this result is used.
            datatableDest = RecupererDonneesBase(strRepereGroupeDest, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
            ' With no group at all, both the checkbox and the combo are disabled, so the user
            ' cannot filter on an empty list.
            If datatableDest.Rows.Count = 0 Then
                cesearchPrelDestinatairesPourLeGroupe.Enabled = False
                cbosearchPrelDestinatairesGroupe.Enabled = False
            Else
                cesearchPrelDestinatairesPourLeGroupe.Enabled = True
                ' When groups exist, the combo follows the checkbox and is enabled only while the
                ' box is checked.
                If Not cesearchPrelDestinatairesPourLeGroupe.Checked Then
                    cbosearchPrelDestinatairesGroupe.Enabled = False
                Else
                    cbosearchPrelDestinatairesGroupe.Enabled = True
                End If
            End If
        Else 'ON RÉINITIALISE TOUTES LES AUTRES CONDITIONS SI "blnForcerRafraichissementPanel" = True
            RechercheInitRecherche()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the destinataire group combo only while its checkbox is checked; otherwise the
    ''' combo is just disabled and its content kept. The second parameter is the forced-rebind flag.
    ''' </summary>
    Private Sub MAJcbosearchPrelDestinatairesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False)
        If cesearchPrelDestinatairesPourLeGroupe.Checked Then
            cbosearchPrelDestinatairesGroupe.Enabled = True
            Dim dtDatasDistinctDest As New DataTable
            Dim dtDatasDistinctDestDistinct As New DataTable
            Dim dataviewDataTable As DataView
            Dim lignedatadtDatasDistinctDest As DataRow = Nothing
            Dim lignedtDatasDistinctDestDistinct As DataRow = Nothing
            Dim blnMAJNecessaireCombo As Boolean = False
            Dim intBouclePourAjouterDesColonnes As Integer = 0

            Dim colNomPrenomd As New DataColumn
            Dim strRequeteNomPrenomdestinataire As String

            'RECHERCHE DES INFORMATIONS FILTRÉES POUR EMPLIR LE COMBOBOX "cbosearchPrelDestinatairesGroupe"
            strRequeteNomPrenomdestinataire = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE " & _
            "FROM REPERE_DESTINATAIRE GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"
            dtDatasDistinctDest = RecupererDonneesBase(strRequeteNomPrenomdestinataire, AccesModules.ListeModule.ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

            colNomPrenomd.DataType = System.Type.GetType("System.String")
            colNomPrenomd.ColumnName = "REPERE"
            dtDatasDistinctDestDistinct.Columns.Add(colNomPrenomd)
            For Each lignedatadtDatasDistinctDest In dtDatasDistinctDest.Rows
                lignedtDatasDistinctDestDistinct = dtDatasDistinctDestDistinct.NewRow
                lignedtDatasDistinctDestDistinct.Item(0) = lignedatadtDatasDistinctDest.Item(0)
                dtDatasDistinctDestDistinct.Rows.Add(lignedtDatasDistinctDestDistinct)
            Next
            ' "Aucun groupe" is added only when no group exists; Rows.Add puts it first because
            ' the table is empty at that point. This combo has no "TOUS" row.
            If dtDatasDistinctDest.Rows.Count = 0 Then
                lignedatadtDatasDistinctDest = dtDatasDistinctDestDistinct.NewRow
                lignedatadtDatasDistinctDest.Item(0) = "Aucun groupe"
                dtDatasDistinctDestDistinct.Rows.Add(lignedatadtDatasDistinctDest)
            End If
            dataviewDataTable = New DataView(dtDatasDistinctDestDistinct)
            dataviewDataTable.Sort = "REPERE"

            'ON ESSAYER DE DETECTER SI IL Y A UNE RAISON POUR MODIFIER LE CONTENU DU COMBOBOX "cbosearchPrelDestinatairesGroupe"

            'DÉTECTION DE LA NÉCESSITÉ DE MODIFIER LES ITEMS DE "cbosearchPrelDestinatairesGroupe"
            'ON DÉTECTE SI LE DATASET dataviewDataTable.Table CONTIENT UNE VALEUR SUPPLÉMENTAIRE PAR RAPPORT AU COMBOBOX "cbosearchPrelDestinatairesGroupe".
            'SI OUI ALORS ON LANCE LA MISE À JOUR
            If Not blnForcerRafraichissementCombo Then
                ' The combo is rebound only when it is empty, its item count differs from the new
                ' table, or one of its groups is missing from the new data.
                If cbosearchPrelDestinatairesGroupe.Items.Count > 0 And cbosearchPrelDestinatairesGroupe.Items.Count = dataviewDataTable.Table.Rows.Count Then
                    For Each dataviewrow As DataRowView In cbosearchPrelDestinatairesGroupe.Items
                        If dataviewDataTable.Find(dataviewrow.Item(0)) = -1 Then
                            'ON DÉTECTE SI Il EN MANQUE UN DANS LE COMBOBOX
                            blnMAJNecessaireCombo = True
                            Exit For
                        End If
                    Next
                Else
                    blnMAJNecessaireCombo = True
                End If
            Else
                blnMAJNecessaireCombo = True
            End If
            'ON MAJ LE CONTENU DE "cbosearchPrelDestinatairesGroupe" SI BESOIN D'APRÈS LE RÉSUTLTAT DU TEST PRÉCÉDENT
            If blnMAJNecessaireCombo Then
                Dim intIndexcombo As Integer
                ' Find works on the view sorted by REPERE and returns -1 when the old group has
                ' disappeared.
                If blnForcerRafraichissementCombo Then intIndexcombo = 0 Else intIndexcombo = dataviewDataTable.Find(cbosearchPrelDestinatairesGroupe.SelectedValue)
                cbosearchPrelDestinatairesGroupe.ValueMember = "REPERE"
                cbosearchPrelDestinatairesGroupe.DisplayMember = "REPERE"
                cbosearchPrelDestinatairesGroupe.DataSource = dtDatasDistinctDestDistinct
                If blnDropDownCombo And cbosearchPrelDestinatairesGroupe.Items.Count > 0 Then
                    If intIndexcombo <> -1 And Not blnForcerRafraichissementCombo Then
                        cbosearchPrelDestinatairesGroupe.SelectedIndex = intIndexcombo
                    Else
                        cbosearchPrelDestinatairesGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchPrelDestinatairesGroupe.Items.Count > 0 Then
                    cbosearchPrelDestinatairesGroupe.SelectedIndex = 0
                End If
            End If
        Else
            ' Unchecking the box disables the combo without clearing it. A later refresh with the
            ' box checked reuses the current items if the data has not changed.
            cbosearchPrelDestinatairesGroupe.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' When forced, resets the search first. It then delegates the destinataire-group combo to
    ''' MAJcboselectionPrelGroupeDeDestSelectionnezUnGroupe, with drop-down mode off and the name of
    ''' the group to select passed through.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_GROUPE_DEST(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)
        If blnForcerRafraichissementPanel Then RechercheInitRecherche()
        MAJcboselectionPrelGroupeDeDestSelectionnezUnGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)
    End Sub

End Module
