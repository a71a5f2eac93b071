Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module Recherche

#Region "Champs privés"

#End Region

#Region "Procédures privés"

    Private Sub MAJcboselectionReleveTabTresoDetailleBanque(Optional blnDropDownCombo As Boolean = False, Optional blnForcerRafraichissementPanel As Boolean = False)

        ' The bank list depends on the company combo, so nothing is done until a company value
        ' exists.
        If cboselectionReleveTabTresoDetailleSociete Is Nothing Then Exit Sub
        If cboselectionReleveTabTresoDetailleSociete.SelectedValue Is Nothing Then Exit Sub

        Dim tblBANQUE As New DataTable
        Dim dtbBanqueView As New DataTable
        Dim dtvBanque As DataView
        Dim ligne As DataRow = Nothing
        Dim ligneNew As DataRow = Nothing
        Dim requete As String
        Dim intCompteur, intChampsComboSelectinne As Integer
        Dim aDataColumn As DataColumn
        Dim strRestriction As String
        Dim dtvTalon As DataRowView ' Talon pour l'objet CboItem
        Dim blnMAJcboselectionReleveTabTresoDetailleBanque As Boolean

        '*** Restreindre les sociétés par rapport à l'utilisateur connecté.
        strRestriction = ""
        If gblnRestreindreSociete = True Then
            ' The fragment ends with " AND " because it is spliced into the WHERE clause just
            ' before the APPL_CODE condition.
            strRestriction = " Domiciliation_Societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
        End If

        '*** On récupére le CODE de la societé selectionné dans la combo BANQUE
        If CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue) <> -1 Then
            ' cas de toutes les BANQUES
            requete = "SELECT DISTINCT Domiciliation_Societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' AND Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue) & " ORDER BY Domiciliation_Societe.DOS_BANQUE;"
        Else
            ' A company value of -1 means all companies, so there is no SOC_CODE filter.
            requete = "SELECT DISTINCT Domiciliation_Societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' ORDER BY Domiciliation_Societe.DOS_BANQUE;"
        End If
        tblBANQUE = BaseDeDonnees.RecupererDonneesBase(requete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        'ajout de deux nouvelles colonnes
        intCompteur = 0
        ' Both columns hold the bank name for real banks. The value column exists so the all-banks
        ' row can display a label while carrying "-1".
        Do While intCompteur <= 1
            aDataColumn = New System.Data.DataColumn

            'DOS_BANQUE,DOS_BANQUEBIS
            Select Case intCompteur
                Case 0
                    aDataColumn.DataType = System.Type.GetType("System.String")
                    aDataColumn.ColumnName = "DOS_BANQUE"
                Case 1
                    aDataColumn.DataType = System.Type.GetType("System.String")
                    aDataColumn.ColumnName = "DOS_BANQUEBIS"
            End Select

            dtbBanqueView.Columns.Add(aDataColumn)
            intCompteur = intCompteur + 1
        Loop

        'enregistrer les données recuperer dans le tableau BanqueView
        For Each ligne In tblBANQUE.Rows
            ligneNew = dtbBanqueView.NewRow
            ligneNew.Item(0) = ligne.Item(0)
            ligneNew.Item(1) = ligne.Item(0)
            dtbBanqueView.Rows.Add(ligneNew)
        Next
        'ajout de la nouvelle ligne toutes les banque ( -1 )
        ligne = dtbBanqueView.NewRow
        ligne.Item(0) = "-- TOUTES --"
        ligne.Item(1) = "-1"
        ' Inserted at position 0 so the all-banks entry is the first combo item, ahead of the
        ' banks in query order.
        dtbBanqueView.Rows.InsertAt(ligne, 0)

        dtvBanque = New DataView(dtbBanqueView)
        ' Find searches only on the Sort column, so this view is looked up by displayed bank name
        ' until it is re-sorted below.
        dtvBanque.Sort = "DOS_BANQUE ASC"

        If Not blnForcerRafraichissementPanel Then
            ' The combo is rebuilt only when the item count changed or one of its current names is
            ' missing from the new list. With the same count and every name found, it is left
            ' untouched and keeps the user's selection.
            If (cboselectionReleveTabTresoDetailleBanque.Items.Count > 0) And (cboselectionReleveTabTresoDetailleBanque.Items.Count = dtvBanque.Table.Rows.Count) Then
                For Each dtvTalon In cboselectionReleveTabTresoDetailleBanque.Items

                    If dtvBanque.Find(dtvTalon.Item(0)) = -1 Then
                        blnMAJcboselectionReleveTabTresoDetailleBanque = True
                        Exit For ' La combo NE contient PAS l'item recherché. Ce qui est bon signe
                    End If

                Next
            Else
                blnMAJcboselectionReleveTabTresoDetailleBanque = True
            End If
        Else
            blnMAJcboselectionReleveTabTresoDetailleBanque = True
        End If

        If blnMAJcboselectionReleveTabTresoDetailleBanque = True Then
            '*** On sauvegarde l'index de l'item sélectionné...
            If blnForcerRafraichissementPanel Then
                intChampsComboSelectinne = 0
            Else
                intChampsComboSelectinne = dtvBanque.Find(cboselectionReleveTabTresoDetailleBanque.SelectedValue)
            End If

            '*** On va remplir la combo...
            cboselectionReleveTabTresoDetailleBanque.ValueMember = "DOS_BANQUEBIS"
            cboselectionReleveTabTresoDetailleBanque.DisplayMember = "DOS_BANQUE"
            cboselectionReleveTabTresoDetailleBanque.DataSource = dtbBanqueView

            '*** ...Si l'utilisateur a cliquer pour accéder à la combo, alors on a besoin de sauvegarder l'index de l'item sélectionné... 
            If blnDropDownCombo = True And cboselectionReleveTabTresoDetailleBanque.Items.Count > 0 Then
                '*** On s'assure que l'item sauvgardé existe bien et que ce n'est pas un nouveau panel, pour le sélectionner...
                If intChampsComboSelectinne <> -1 And (Not blnForcerRafraichissementPanel) Then
                    cboselectionReleveTabTresoDetailleBanque.SelectedIndex = intChampsComboSelectinne
                Else
                    ' Falls back to the first item, the all-banks entry, when the saved value is
                    ' gone or the panel is being rebuilt.
                    cboselectionReleveTabTresoDetailleBanque.SelectedIndex = 0
                End If
                '*** ... sinon, on selectionne le premier item de la liste
            ElseIf cboselectionReleveTabTresoDetailleBanque.Items.Count > 0 Then
                cboselectionReleveTabTresoDetailleBanque.SelectedIndex = 0
            End If
        End If

        '*** Pour eviter la "recursivité"...
        If gstrAncienNoeudSelectionne <> gstrNoeudSelectionne Then
            '*** On sélectionne une BBANQUE quand l'utilisateur clique sur une nouvelle banque dans la panneau escalier...

            dtvBanque.Sort = "DOS_BANQUEBIS ASC"
            intChampsComboSelectinne = 0
            '*** Pour selectionner l'item dans l'onglet détail du tableau de trésorerie dans la combo dépendant de la sélection de l'utilisateur dans le panneau escalier
            Select Case gstrAncienNoeudSelectionne
                Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                    ' Avoir une selection différente selon si l'on a demandé le détail ou pas
                    If mblnDetailTabTresoDemande = False Then
                        ' On demande le détail
                        intChampsComboSelectinne = dtvBanque.Find(strSelectionTabTreso(1))
                    Else
                        ' On ne demande pas le détail
                        intChampsComboSelectinne = dtvBanque.Find(strBanqueReleve)
                    End If
                Case Else
                    intChampsComboSelectinne = dtvBanque.Find(strBanqueReleve)
            End Select

            If intChampsComboSelectinne <> -1 Then
                '*** ... on parcours toutes les items à la recherche de la valeur sauvgardé de l'ancien noeud...
                Dim objCboItem As Object

                For Each objCboItem In cboselectionReleveTabTresoDetailleBanque.Items
                    ' Find returned a position in the view sorted by DOS_BANQUEBIS, which is not
                    ' the position of that bank in the combo, bound to the table with "-- TOUTES
                    ' --" first. So the combo items are matched by bank name instead of being
                    ' selected by index.
                    If CStr(CType(objCboItem, DataRowView).Item("DOS_BANQUE").ToString) = CStr(dtvBanque.Item(intChampsComboSelectinne).Item("DOS_BANQUE")) Then
                        cboselectionReleveTabTresoDetailleBanque.SelectedItem = objCboItem
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the account combo from the selected company and bank. It exits when the bank combo is
    ''' not yet bound.
    ''' </summary>
    Private Sub MAJcboselectionReleveTabTresoDetailleCompteBancaire(Optional blnDropDownCombo As Boolean = False, Optional blnForcerRafraichissementPanel As Boolean = False)

        If cboselectionReleveTabTresoDetailleBanque Is Nothing Then Exit Sub
        If cboselectionReleveTabTresoDetailleBanque.SelectedValue Is Nothing Then Exit Sub

        Dim tblDOS_INTITULE As New DataTable
        Dim dtbDOS_INTITULEView As New DataTable
        Dim dtvDOS_INTITULE As DataView
        Dim ligne As DataRow = Nothing
        Dim ligneNew As DataRow = Nothing
        Dim requete As String
        Dim intCompteur, intChampsComboSelectinne As Integer
        Dim aDataColumn As DataColumn
        Dim strRestriction As String
        Dim dtvTalon As DataRowView ' Talon pour l'objet CboItem
        Dim blnMAJcboselectionReleveTabTresoDetailleCompte As Boolean


        '*** Restreindre les sociétés par rapport à l'utilisateur connecté.
        strRestriction = ""
        If gblnRestreindreSociete = True Then
            strRestriction = " Domiciliation_Societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
        End If

        '*** On récupére la BANQUE et le CODE de la societé selectionné dans la combo COMPTE BANCAIRE

        If CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue) <> -1 AndAlso CStr(cboselectionReleveTabTresoDetailleBanque.SelectedValue) <> "-1" Then
            ' Quotes in the bank name are doubled to keep the SQL string literal intact.
            requete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE, no_emetteur WHERE Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue).ToString & " AND Domiciliation_Societe.DOS_BANQUE='" & Replace(cboselectionReleveTabTresoDetailleBanque.Text, "'", "''") & "' AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' ORDER BY DOS_INTITULE;"

            ' Dans tous les autres cas, on regarde si une banque est choisie dans la combo correspondante. Si elle n'a pas la valeur "-1", cela signifie qu'une banque existe
        ElseIf CStr(cboselectionReleveTabTresoDetailleBanque.SelectedValue) <> "-1" AndAlso CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue) = -1 Then
            requete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur WHERE Domiciliation_Societe.DOS_BANQUE='" & Replace(CStr(cboselectionReleveTabTresoDetailleBanque.SelectedValue), "'", "''") & "' AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' ORDER BY DOS_INTITULE;"

        ElseIf CStr(cboselectionReleveTabTresoDetailleBanque.SelectedValue) = "-1" AndAlso CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue) <> -1 Then
            requete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur WHERE Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoDetailleSociete.SelectedValue).ToString & " AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' ORDER BY DOS_INTITULE;"
        Else
            requete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strRestriction & "no_emetteur.APPL_CODE='TRVW' ORDER BY DOS_INTITULE;"
        End If
        tblDOS_INTITULE = BaseDeDonnees.RecupererDonneesBase(requete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        'ajout de deux nouvelles colonnes
        intCompteur = 0
        Do While intCompteur <= 1
            aDataColumn = New System.Data.DataColumn

            Select Case intCompteur
                Case 0
                    aDataColumn.DataType = System.Type.GetType("System.String")
                    aDataColumn.ColumnName = "DOS_INTITULE"
                Case 1
                    ' DOS_CODE is typed Int32, so the "-1" assigned to the all-accounts row is
                    ' stored as the integer -1.
                    aDataColumn.DataType = System.Type.GetType("System.Int32")
                    aDataColumn.ColumnName = "DOS_CODE"
            End Select

            dtbDOS_INTITULEView.Columns.Add(aDataColumn)

            intCompteur = intCompteur + 1
        Loop

        'enregistrer les données recuperer dans le tableau DOS_INTITULEView
        For Each ligne In tblDOS_INTITULE.Rows
            ligneNew = dtbDOS_INTITULEView.NewRow

            ligneNew.Item("DOS_INTITULE") = ligne.Item("DOS_INTITULE")
            ligneNew.Item("DOS_CODE") = ligne.Item("DOS_CODE")
            dtbDOS_INTITULEView.Rows.Add(ligneNew)
        Next

        '*** Ajout de la ligne toutes les comptes (-1)
        ligne = dtbDOS_INTITULEView.NewRow()
        ligne.Item(0) = "-- TOUS --"
        ligne.Item(1) = "-1"
        dtbDOS_INTITULEView.Rows.InsertAt(ligne, 0)

        dtvDOS_INTITULE = New DataView(dtbDOS_INTITULEView)
        ' The view is sorted on DOS_CODE so Find looks up account codes, matching the ValueMember
        ' bound below.
        dtvDOS_INTITULE.Sort = "DOS_CODE ASC"

        If Not blnForcerRafraichissementPanel Then
            If (cboselectionReleveTabTresoDetailleCompteBancaire.Items.Count > 0) And (cboselectionReleveTabTresoDetailleCompteBancaire.Items.Count = dtvDOS_INTITULE.Table.Rows.Count) Then
                For Each dtvTalon In cboselectionReleveTabTresoDetailleCompteBancaire.Items

                    ' The rebuild check compares account codes, column 1, unlike the bank combo,
                    ' which compares names.
                    If dtvDOS_INTITULE.Find(dtvTalon.Item(1)) = -1 Then
                        blnMAJcboselectionReleveTabTresoDetailleCompte = True
                        Exit For ' La combo NE contient PAS l'item recherché. Ce qui est bon signe
                    End If

                Next
            Else
                blnMAJcboselectionReleveTabTresoDetailleCompte = True
            End If
        Else
            blnMAJcboselectionReleveTabTresoDetailleCompte = True
        End If

        If blnMAJcboselectionReleveTabTresoDetailleCompte = True Then
            '*** On sauvegarde l'index de l'item sélectionné...
            If blnForcerRafraichissementPanel Then
                intChampsComboSelectinne = 0
            Else
                intChampsComboSelectinne = dtvDOS_INTITULE.Find(cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValue)
            End If


            cboselectionReleveTabTresoDetailleCompteBancaire.ValueMember = "DOS_CODE"
            cboselectionReleveTabTresoDetailleCompteBancaire.DisplayMember = "DOS_INTITULE"
            cboselectionReleveTabTresoDetailleCompteBancaire.DataSource = dtbDOS_INTITULEView

            '*** ...Si l'utilisateur a cliquer pour accéder à la combo, alors on a besoin de sauvegarder l'index de l'item sélectionné... 
            If blnDropDownCombo = True And cboselectionReleveTabTresoDetailleCompteBancaire.Items.Count > 0 Then
                '*** On s'assure que l'item sauvgardé existe bien et que ce n'est pas un nouveau panel, pour le sélectionner...
                If intChampsComboSelectinne <> -1 And (Not blnForcerRafraichissementPanel) Then
                    cboselectionReleveTabTresoDetailleCompteBancaire.SelectedIndex = dtbDOS_INTITULEView.Rows.IndexOf(dtvDOS_INTITULE(intChampsComboSelectinne).Row)
                Else
                    cboselectionReleveTabTresoDetailleCompteBancaire.SelectedIndex = 0
                End If
                '*** ... sinon, on selectionne le premier item de la liste
            ElseIf cboselectionReleveTabTresoDetailleCompteBancaire.Items.Count > 0 Then
                cboselectionReleveTabTresoDetailleCompteBancaire.SelectedIndex = 0
            End If

        End If

        '*** Pour eviter la "recursivité"...
        If gstrAncienNoeudSelectionne <> gstrNoeudSelectionne Then
            '*** On sélectionne un COMPTE quand l'utilisateur clique sur un nouveau compte dans la panneau escalier...
            dtvDOS_INTITULE.Sort = "DOS_CODE ASC"
            intChampsComboSelectinne = dtvDOS_INTITULE.Find(intCompteSelectionReleve)

            '*** Pour selectionner l'item dans l'onglet détail du tableau de trésorerie dans la combo dépendant de la sélection de l'utilisateur dans le panneau escalier
            Select Case gstrAncienNoeudSelectionne
                Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                    ' Avoir une selection différente selon si l'on a demandé le détail ou pas
                    If mblnDetailTabTresoDemande = False Then
                        ' On demande le détail
                        intChampsComboSelectinne = dtvDOS_INTITULE.Find(strSelectionTabTreso(2))
                    Else
                        ' On ne demande pas le détail
                        intChampsComboSelectinne = dtvDOS_INTITULE.Find(intCompteSelectionReleve)
                    End If
                Case Else
                    intChampsComboSelectinne = dtvDOS_INTITULE.Find(intCompteSelectionReleve)
            End Select

            '*** On récupère la valeur de l'item sauvgardé et l'afficher...
            If intChampsComboSelectinne <> -1 Then
                '*** ... on parcours toutes les items à la recherche de la valeur sauvgardé de l'ancien noeud...
                Dim objCboItem As Object

                For Each objCboItem In cboselectionReleveTabTresoDetailleCompteBancaire.Items
                    ' Both sides are compared as strings, so a stored Int32 code and the combo
                    ' item value match regardless of boxing.
                    If CStr(CType(objCboItem, DataRowView).Item("DOS_CODE").ToString) = CInt(dtvDOS_INTITULE.Item(intChampsComboSelectinne).Item("DOS_CODE")).ToString Then
                        cboselectionReleveTabTresoDetailleCompteBancaire.SelectedItem = objCboItem
                        Exit For
                    End If
                Next
            End If
        End If

        ' The currency is refreshed after the account combo so the label and Tags follow the
        ' selection just made.
        RenseignerDevise()

    End Sub

#End Region

#Region "Mise à jour des combos"

    Public Sub MAJcboPeriodeREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        ' The fixed period list is added only once, so repeat calls do not duplicate entries.
        If cboselectionReleveTabTresoDetaillePeriode.Items.Count = 0 Then
            cboselectionReleveTabTresoDetaillePeriode.Items.AddRange(New Object() {"Jour", "Semaine", "2 semaines", "Mois", "Trimestre"})
        End If

        If cboselectionReleveTabTresoDetaillePeriode.Text = "" Then
            ' The default period comes from section RELEVE, key COMBOPERIODE, with "Jour" when the
            ' key is absent.
            Dim strPeriode As String = GBPEuroIni.LireINI("RELEVE", "COMBOPERIODE", "Jour")
            ' FindString does a case-insensitive prefix match and returns -1 when nothing matches,
            ' which leaves no period selected.
            cboselectionReleveTabTresoDetaillePeriode.SelectedIndex = cboselectionReleveTabTresoDetaillePeriode.FindString(strPeriode)
        End If

        ' A saved period overrides the INI default applied just above.
        If strPeriodeReleve <> "" Then
            cboselectionReleveTabTresoDetaillePeriode.SelectedIndex = cboselectionReleveTabTresoDetaillePeriode.FindString(strPeriodeReleve)
        End If

    End Sub

    Public Sub RenseignerDevise()

        Dim tblDOS_DEVISE As New DataTable
        Dim strRequete As String
        Dim lignedt As DataRow
        Dim strRestriction As String = ""


        ' The flag is reset first, so it is true only when this call finds a second currency.
        gblnSelectionMultiDevise = False

        RechercherRenseignerListeCompteSelectionne()

        ' With no selected account list, no query runs and the table keeps zero rows. Then neither
        ' branch below runs, so the tags and label keep their previous values.
        If strCompteSelectionReleve Is Nothing = False AndAlso strCompteSelectionReleve <> "" Then
            strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_DEVISE, DOS_NBDECIMALE FROM domiciliation_societe, no_emetteur WHERE domiciliation_societe.DOS_CODE IN (" & strCompteSelectionReleve & ") AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' ORDER BY domiciliation_societe.DOS_DEVISE ;"
            tblDOS_DEVISE = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        If tblDOS_DEVISE Is Nothing = False Then
            Dim intRows As Integer = tblDOS_DEVISE.Rows.Count

            If intRows = 1 Then
                ' The combo Tags store the selection's currency code and decimal count for use
                ' elsewhere. With several currencies they become "EUR*" and 2.
                cboselectionReleveTabTresoDetailleCompteBancaire.Tag = tblDOS_DEVISE.Rows(0).Item("DOS_DEVISE")
                cboselectionReleveTabTresoDetailleSociete.Tag = tblDOS_DEVISE.Rows(0).Item("DOS_NBDECIMALE")
                lciselectionReleveTabTresoDetailleCompteBancaire.Text = Traduire("Compte bancaire (") & CStr(tblDOS_DEVISE.Rows(0).Item("DOS_DEVISE")) & ") :"
                lsiselectionReleveTabTresoDetailleMultiDevise.ContentVisible = False
            ElseIf intRows > 1 Then

                For Each lignedt In tblDOS_DEVISE.Rows
                    ' Only a non-null, non-empty currency other than EUR counts as a second
                    ' currency. Rows with a null or empty currency beside EUR do not raise the
                    ' warning.
                    If IsDBNull(lignedt.Item("DOS_DEVISE")) = False AndAlso CStr(lignedt.Item("DOS_DEVISE")) <> "" AndAlso CStr(lignedt.Item("DOS_DEVISE")) <> "EUR" Then
                        gblnSelectionMultiDevise = True
                        Exit For
                    End If
                Next

                cboselectionReleveTabTresoDetailleCompteBancaire.Tag = "EUR*"
                cboselectionReleveTabTresoDetailleSociete.Tag = 2
                lciselectionReleveTabTresoDetailleCompteBancaire.Text = Traduire("Compte bancaire (EUR*)") & " :"
                If gblnSelectionMultiDevise Then
                    lsiselectionReleveTabTresoDetailleMultiDevise.ContentVisible = True
                Else
                    lsiselectionReleveTabTresoDetailleMultiDevise.ContentVisible = False
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Permet de mettre à jour le nom du groupe dans le tableau de trésorerie détaillé
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MAJlueGroupeCompteREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        Dim ligneVIDE As DataRow

        Dim tblGroupeDeComptes As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME ASC", ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        ligneVIDE = tblGroupeDeComptes.NewRow()
        ' The "-- AUCUN --" row uses ID -1 so an EditValue of -1 still resolves to a row.
        ligneVIDE("ID") = -1
        ligneVIDE("GROUP_NAME") = "-- AUCUN --"
        tblGroupeDeComptes.Rows.InsertAt(ligneVIDE, 0)

        Dim dtvGroupeDeComptes As New DataView(tblGroupeDeComptes)
        dtvGroupeDeComptes.Sort = "ID ASC"
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.DataSource = dtvGroupeDeComptes


        ' More than one row means at least one real group exists besides the "-- AUCUN --" row.
        If dtvGroupeDeComptes.Count > 1 Then
            lciselectionReleveTabTresoDetailleGroupeDeCompte.ContentVisible = True
            ' Si la valeur du lookupedit n'est pas présente dans la liste (ex: ajout d'une devise RECEVABLE), alors sélectionner la 1er valeur (AUCUN)
            Dim intIndex As Integer = dtvGroupeDeComptes.Find(lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue)

            ' When EditValue is absent from the list, the first row in ID order is selected.
            If intIndex = -1 Then
                lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue = dtvGroupeDeComptes(0)("ID")
            Else
                lueselectionReleveTabTresoDetailleGroupeDeCompte.EditValue = dtvGroupeDeComptes(intIndex)("ID")
            End If
        Else
            ' Si le nb de groupes de comptes ==1, cela signifie que l'amin n'a pas créé de groupe de comptes
            ' On cache alors le lookup et la sociérété, la domiciliation et le compte bancaire redeviennent accessibles
            cboselectionReleveTabTresoDetailleSociete.Enabled = True
            cboselectionReleveTabTresoDetailleBanque.Enabled = True
            cboselectionReleveTabTresoDetailleCompteBancaire.Enabled = True
            lciselectionReleveTabTresoDetailleGroupeDeCompte.ContentVisible = False
        End If

        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.DisplayMember = "GROUP_NAME"
        lueselectionReleveTabTresoDetailleGroupeDeCompte.Properties.ValueMember = "ID"


    End Sub

#End Region

#Region "Panel Recherche"

    Private Sub RechercheMAJPanelRechercheREL_REPONSE_AUX_LCR(Optional blnDropDownCombo As Boolean = False, Optional blnForcerRafraichissementPanel As Boolean = False)

        '*** Si on doit forcer le rafraichissement du panel, alors on réinitialise toutes les combos...
        If blnForcerRafraichissementPanel = True Then
            ' Resetting first means the refills below start from empty combos.
            RechercheInitRecherche()
        End If

        '*** Remplir et sélectionner automatiquement tous les champs de la barre de recherche...
        MAJcboselectionReleveReponseAuxLCRAPayerSociete(False, blnForcerRafraichissementPanel)
        ' Runs after the company refill because the account list depends on the selected company.
        MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(False, blnForcerRafraichissementPanel)
    End Sub

#End Region

End Module
