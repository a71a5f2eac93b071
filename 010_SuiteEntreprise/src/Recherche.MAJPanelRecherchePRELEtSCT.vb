Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML

Partial Module Recherche

#Region "DECLARATION des combos et des check edit"
    '--PANEL "SELECTION" PRELEVEMENT DES DESTINATAIRES
    ''' <summary>
    ''' Fills the recipient-group combo from the distinct DEST_REPERE values. It keeps the current
    ''' list when nothing changed and, when rebuilding, selects the requested group if it is found.
    ''' </summary>
    Private Sub MAJcboselectionPrelGroupeDeDestSelectionnezUnGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        Dim blnRemplirCombo As Boolean = False
        Dim i As Integer = 0
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False

        i = 0
        Dim col As New DataColumn
        strRequete = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dt = RecupererDonneesBase(strRequete, ModulePrelevement.BDD)
        'RECUP DE LA LIGNE DU CBO
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        dtRemplir.Columns.Add(col)
        For Each rowSource In dt.Rows
            rowDestination = dtRemplir.NewRow()
            rowDestination(0) = rowSource(0)
            dtRemplir.Rows.Add(rowDestination)
        Next
        ' An empty group list gets one placeholder so the combo is never empty. This method only
        ' ever enables the group toolbar buttons, and only when groups exist.
        If dtRemplir.Rows.Count = 0 Then
            rowSource = dtRemplir.NewRow
            rowSource(0) = "Aucun groupe"
            dtRemplir.Rows.InsertAt(rowSource, 0)
        Else
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeGroupe, True)
            Toolbar1.ToolbarActiverBouton(Toolbar1.bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe, True)
        End If

        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur le DEST_REPERE
        dvTri.Sort = "DEST_REPERE"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            ' The list is rebuilt only when forced, when the item count differs, or when an
            ' existing item is missing from the new data. The count includes any placeholder row.
            ' For example, three items shown and the same three groups returned means the list and
            ' the selection are left untouched.
            If cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Items.Count > 0 And cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Items
                    ' Find only works because Sort is set on the view above. It returns -1 when
                    ' the key is absent, and here that means the data changed.
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                ' A forced refresh always ends on the first item.
                intCurrentItemSelected = 0
            ElseIf strNomDuGroupeASelectionner <> Nothing Then
                'On recherche l'index du groupe demandé
                intCurrentItemSelected = dvTri.Find(strNomDuGroupeASelectionner)
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient le numéro du groupe selectionné avant le raffraichissement
                'du cho afin de rechercher l'index du groupe ou il se trouve
                'aprés le rafraichissement
                intCurrentItemSelected = dvTri.Find(cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedValue)
            End If

            ' The previous selection must be looked up before DataSource is replaced, because the
            ' new binding changes the current selection.
            cboselectionPrelGroupeDeDestSelectionnezUnGroupe.ValueMember = "DEST_REPERE"
            cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DisplayMember = "DEST_REPERE"
            cboselectionPrelGroupeDeDestSelectionnezUnGroupe.DataSource = dtRemplir
            ' When dropping down, the previous position is restored if it was found. Otherwise the
            ' first item is selected.
            If blnDropDownCombo And cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Items.Count > 0 Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Items.Count > 0 Then
                ' The requested group is selected only when Find located it. An unknown name falls
                ' back to the first item.
                If strNomDuGroupeASelectionner <> Nothing And intCurrentItemSelected <> -1 Then
                    'Sélection du groupe demandé
                    cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelGroupeDeDestSelectionnezUnGroupe.SelectedIndex = 0
                End If
            End If
        End If

    End Sub
#End Region

#Region "RECHERCHE PRELEVEMENTS GENERATION AUTOMATIQUE"
    ''' <summary>
    ''' A forced refresh resets the search and rebuilds both combos. The non-forced calls that
    ''' always follow then see matching lists and keep them.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_GENERATION_AUTOMATIQUE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionPrelGenerationAutoMois(False, blnForcerRafraichissementPanel)
            MAJcboselectionPrelGenerationAutoGroupe(False, blnForcerRafraichissementPanel)
        End If
        ' The non-forced pass rebuilds the months around the current selection. After a forced
        ' pass that selection is next month, so the list stays the same.
        MAJcboselectionPrelGenerationAutoMois(False, False)
        MAJcboselectionPrelGenerationAutoGroupe(False, False)
    End Sub
    ''' <summary>
    ''' Fills 48 months around a reference month M, running from M minus 24 months to M plus 23
    ''' months, and selects M at index 24.
    ''' </summary>
    Private Sub MAJcboselectionPrelGenerationAutoMois(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean
        Dim col As DataColumn
        Dim dtRemplir As DataTable
        Dim dteMois As Date
        Dim i As Integer = 0
        blnRemplirCombo = False
        dtRemplir = New DataTable
        col = New DataColumn
        Dim rowDestination As DataRow = Nothing
        ' An empty combo or a forced refresh centres the list on next month.
        If cboselectionPrelGenerationAutoMois.Items.Count = 0 Or blnForcerRafraichissementPanel Then
            dteMois = Today.AddMonths(1)
            blnRemplirCombo = True
        Else
            ' The selected value is the text built by Format below, so CDate must read it in the
            ' same culture the month name was written in.
            dteMois = CDate(cboselectionPrelGenerationAutoMois.SelectedValue)
        End If
        'La liste commence deux ans avant le mois retenu
        dteMois = dteMois.AddYears(-2)
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DATE"
        dtRemplir.Columns.Add(col)
        For i = 0 To 47
            rowDestination = dtRemplir.NewRow()
            rowDestination(0) = Format(dteMois, "MMMM yyyy")
            dtRemplir.Rows.Add(rowDestination)
            dteMois = dteMois.AddMonths(1)
        Next
        cboselectionPrelGenerationAutoMois.ValueMember = "DATE"
        cboselectionPrelGenerationAutoMois.DisplayMember = "DATE"
        cboselectionPrelGenerationAutoMois.DataSource = dtRemplir
        ' Index 24 is the reference month, because the list starts 24 months earlier.
        cboselectionPrelGenerationAutoMois.SelectedIndex = 24
    End Sub
    ''' <summary>
    ''' Fills the group filter of automatic generation with TOUS followed by the distinct
    ''' DEST_REPERE values.
    ''' </summary>
    Private Sub MAJcboselectionPrelGenerationAutoGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean = False
        Dim i As Integer = 0
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False

        i = 0
        Dim col As New DataColumn
        strRequete = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dt = RecupererDonneesBase(strRequete, ModulePrelevement.BDD)
        'RECUP DE LA LIGNE DU CBO
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        dtRemplir.Columns.Add(col)
        For Each rowSource In dt.Rows
            rowDestination = dtRemplir.NewRow()
            rowDestination(0) = rowSource(0)
            dtRemplir.Rows.Add(rowDestination)
        Next
        ' TOUS is inserted at position 0 of the bound table, so SelectedIndex 0 selects TOUS. It
        ' also keeps the list from ever being empty.
        rowSource = dtRemplir.NewRow
        rowSource(0) = "TOUS"
        dtRemplir.Rows.InsertAt(rowSource, 0)

        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur le DEST_REPERE
        dvTri.Sort = "DEST_REPERE"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            If cboselectionPrelGenerationAutoGroupe.Items.Count > 0 And cboselectionPrelGenerationAutoGroupe.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cboselectionPrelGenerationAutoGroupe.Items
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                intCurrentItemSelected = 0
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient le numéro du groupe selectionné avant le raffraichissement
                'du cho afin de rechercher l'index du groupe ou il se trouve
                'aprés le rafraichissement
                intCurrentItemSelected = IndexDansTableDeLaVue(dvTri, cboselectionPrelGenerationAutoGroupe.SelectedValue)
            End If

            cboselectionPrelGenerationAutoGroupe.ValueMember = "DEST_REPERE"
            cboselectionPrelGenerationAutoGroupe.DisplayMember = "DEST_REPERE"
            cboselectionPrelGenerationAutoGroupe.DataSource = dtRemplir
            If blnDropDownCombo And cboselectionPrelGenerationAutoGroupe.Items.Count > 0 Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cboselectionPrelGenerationAutoGroupe.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelGenerationAutoGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionPrelGenerationAutoGroupe.Items.Count > 0 Then
                ' Outside the drop-down case a rebuild always returns to TOUS.
                cboselectionPrelGenerationAutoGroupe.SelectedIndex = 0
            End If
        End If

    End Sub
#End Region

#Region "RECHERCHE PRELEVEMENTS GROUPES"
    ''' <summary>
    ''' A forced refresh resets the search before the group combo is rebuilt. The non-forced call
    ''' always follows.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_PRELEVEMENTS_GROUPES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionPrelPrelGroupesGroupe(False, blnForcerRafraichissementPanel)
        End If
        MAJcboselectionPrelPrelGroupesGroupe(False, False)
    End Sub

#End Region

#Region "RECHERCHE PRELEVEMENTS EN COURS"
    ''' <summary>
    ''' Refreshes the pending direct-debit panel: resets it when forced, applies the history rights
    ''' of the profile, then refreshes both combos.
    ''' </summary>
    Private Sub RechercheMAJPanelRecherchePREL_EN_COURS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        If blnForcerRafraichissementPanel = True Then
            RechercheInitRecherche()
            MAJcboselectionPrelEncoursGroupe(False, blnForcerRafraichissementPanel)
            MAJcboselectionPrelEncoursCodeDestinataire(False, blnForcerRafraichissementPanel)
        End If
        ' History options are disabled only when profile management is on and the current profile
        ' forbids history, each decrypted value being "oui". AndAlso skips the profile lookup when
        ' profile management is off. Rights are applied again on every refresh.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
            ceselectionPrelEncoursRemisEtExecutes.Enabled = False
            ceselectionPrelEncoursRemisEtNonExecutes.Enabled = False
        Else
            ceselectionPrelEncoursRemisEtExecutes.Enabled = True
            ceselectionPrelEncoursRemisEtNonExecutes.Enabled = True
        End If
        MAJcboselectionPrelEncoursGroupe(False, False)
        MAJcboselectionPrelEncoursCodeDestinataire(False, False)
    End Sub
    ''' <summary>
    ''' Fills the group filter of pending direct debits from Repere_Destinataire, with TOUS first.
    ''' </summary>
    Private Sub MAJcboselectionPrelEncoursGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean = False

        Dim i As Integer = 0
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False

        i = 0
        Dim col As New DataColumn
        'Lecture dans Repere_Destinataire pour qu'un nouveau repere soit visible dans prelevement en cours
        strRequete = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dt = RecupererDonneesBase(strRequete, ModulePrelevement.BDD)
        'RECUP DE LA LIGNE DU CBO
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        dtRemplir.Columns.Add(col)
        For Each rowSource In dt.Rows
            rowDestination = dtRemplir.NewRow()
            rowDestination(0) = rowSource(0)
            dtRemplir.Rows.Add(rowDestination)
        Next
        ' TOUS at position 0 of the bound table makes SelectedIndex 0 mean all groups.
        rowSource = dtRemplir.NewRow
        rowSource(0) = "TOUS"
        dtRemplir.Rows.InsertAt(rowSource, 0)

        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur le DEST_REPERE
        dvTri.Sort = "DEST_REPERE"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            If cboselectionPrelEncoursGroupe.Items.Count > 0 And cboselectionPrelEncoursGroupe.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cboselectionPrelEncoursGroupe.Items
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                intCurrentItemSelected = 0
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient le numéro du groupe selectionné avant le raffraichissement
                'du cho afin de rechercher l'index du groupe ou il se trouve
                'aprés le rafraichissemt
                'aprés le rafraichissement
                intCurrentItemSelected = IndexDansTableDeLaVue(dvTri, cboselectionPrelEncoursGroupe.SelectedValue)
            End If

            cboselectionPrelEncoursGroupe.ValueMember = "DEST_REPERE"
            cboselectionPrelEncoursGroupe.DisplayMember = "DEST_REPERE"
            cboselectionPrelEncoursGroupe.DataSource = dtRemplir
            If blnDropDownCombo And (cboselectionPrelEncoursGroupe.Items.Count > 0) Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cboselectionPrelEncoursGroupe.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelEncoursGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionPrelEncoursGroupe.Items.Count > 0 Then
                cboselectionPrelEncoursGroupe.SelectedIndex = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills the recipient-code filter for the selected company. Items show DEST_CODE but carry
    ''' ID_DEST as their value.
    ''' </summary>
    Private Sub MAJcboselectionPrelEncoursCodeDestinataire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean = False
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'CHARGEMENT DU TABLE
        Dim col As DataColumn
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False
        Dim i As Integer = 0

        ' Only recipients linked to the selected company through SOCIETE_DESTINATAIRE are listed,
        ' ordered by code.
        strRequete = "SELECT Destinataire.DEST_CODE AS DEST_CODE, Destinataire.ID_DEST AS ID_DEST FROM Destinataire, SOCIETE_DESTINATAIRE WHERE Destinataire.ID_DEST=SOCIETE_DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & " ORDER BY Destinataire.DEST_CODE;"
        dt = RecupererDonneesBase(strRequete, ModulePrelevement.BDD)
        'RECUP DE LA LIGNE DU CBO
        For i = 0 To 1
            col = New DataColumn
            Select Case i
                Case 0
                    col.DataType = System.Type.GetType("System.String")
                    col.ColumnName = "DEST_CODE"
                Case 1
                    ' ID_DEST is held as Double, so values compared with SelectedValue must be
                    ' Double.
                    col.DataType = System.Type.GetType("System.Double")
                    col.ColumnName = "ID_DEST"
            End Select
            dtRemplir.Columns.Add(col)
            'AJOUT DES COLONES DANS LE DT DE DESTINATION
        Next
        For Each rowSource In dt.Rows
            rowDestination = dtRemplir.NewRow()
            rowDestination(0) = rowSource(0)
            rowDestination(1) = rowSource(1)
            dtRemplir.Rows.Add(rowDestination)
        Next
        rowSource = dtRemplir.NewRow
        rowSource(0) = "TOUS"
        ' The TOUS entry carries -1 as its ID_DEST value.
        rowSource(1) = -1
        dtRemplir.Rows.InsertAt(rowSource, 0)
        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur le DEST_CODE
        dvTri.Sort = "DEST_CODE"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            ' The change check compares DEST_CODE values, the sort key of the view, and not
            ' ID_DEST.
            If cboselectionPrelEncoursCodeDestinataire.Items.Count > 0 And cboselectionPrelEncoursCodeDestinataire.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cboselectionPrelEncoursCodeDestinataire.Items
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                intCurrentItemSelected = 0
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient le numéro du groupe selectionné avant le raffraichissement
                'du cho afin de rechercher l'index du groupe ou il se trouve
                'aprés le rafraichissemt
                'aprés le rafraichissement
                Dim dvId As New DataView(dtRemplir, "", "ID_DEST", DataViewRowState.CurrentRows)
                intCurrentItemSelected = IndexDansTableDeLaVue(dvId, cboselectionPrelEncoursCodeDestinataire.SelectedValue)
            End If

            ' The value is ID_DEST while the text is DEST_CODE, so SelectedValue holds the ID as a
            ' Double.
            cboselectionPrelEncoursCodeDestinataire.ValueMember = "ID_DEST"
            cboselectionPrelEncoursCodeDestinataire.DisplayMember = "DEST_CODE"
            cboselectionPrelEncoursCodeDestinataire.DataSource = dtRemplir
            If blnDropDownCombo And cboselectionPrelEncoursCodeDestinataire.Items.Count > 0 Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cboselectionPrelEncoursCodeDestinataire.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelEncoursCodeDestinataire.SelectedIndex = 0
                End If
            ElseIf cboselectionPrelEncoursCodeDestinataire.Items.Count > 0 Then
                cboselectionPrelEncoursCodeDestinataire.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the group filter of the grouped direct-debit search with the first 10 characters of
    ''' each distinct group name, or "Aucun groupe" when there is none.
    ''' </summary>
    Private Sub MAJcboselectionPrelPrelGroupesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean = False
        Dim i As Integer = 0
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False
        i = 0
        Dim col As New DataColumn
        'Lecture dans Repere_Destinataire pour qu'un nouveau repere soit visible dans prelevement en cours
        strRequete = "SELECT Repere_Destinataire.DEST_REPERE AS DEST_REPERE FROM Repere_Destinataire GROUP BY Repere_Destinataire.DEST_REPERE;"
        dt = RecupererDonneesBase(strRequete, ModulePrelevement.BDD)
        'RECUP DE LA LIGNE DU CBO
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        dtRemplir.Columns.Add(col)
        For Each rowSource In dt.Rows
            rowDestination = dtRemplir.NewRow()
            ' Only the first 10 characters of each group name are kept. Names that share those
            ' characters appear as repeated entries.
            rowDestination(0) = Left(CStr(rowSource(0)), 10)
            dtRemplir.Rows.Add(rowDestination)
        Next
        ' The placeholder depends on the query result being empty. At least one item always
        ' reaches the combo.
        If dt.Rows.Count = 0 Then
            rowSource = dtRemplir.NewRow()
            rowSource(0) = "Aucun groupe"
            dtRemplir.Rows.InsertAt(rowSource, 0)
        End If

        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur le DEST_REPERE
        dvTri.Sort = "DEST_REPERE"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            If cboselectionPrelPrelGroupesGroupe.Items.Count > 0 And cboselectionPrelPrelGroupesGroupe.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cboselectionPrelPrelGroupesGroupe.Items
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                intCurrentItemSelected = 0
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient le numéro du groupe selectionné avant le raffraichissement
                'du cho afin de rechercher l'index du groupe ou il se trouve
                'aprés le rafraichissemt
                'aprés le rafraichissement
                intCurrentItemSelected = dvTri.Find(cboselectionPrelPrelGroupesGroupe.SelectedValue)
            End If

            cboselectionPrelPrelGroupesGroupe.ValueMember = "DEST_REPERE"
            cboselectionPrelPrelGroupesGroupe.DisplayMember = "DEST_REPERE"
            cboselectionPrelPrelGroupesGroupe.DataSource = dtRemplir
            If blnDropDownCombo And cboselectionPrelPrelGroupesGroupe.Items.Count > 0 Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cboselectionPrelPrelGroupesGroupe.SelectedIndex = intCurrentItemSelected
                Else
                    cboselectionPrelPrelGroupesGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionPrelPrelGroupesGroupe.Items.Count > 0 Then
                cboselectionPrelPrelGroupesGroupe.SelectedIndex = 0
            End If
        End If
    End Sub

#End Region

#Region "RECHERCHE EN COURS SEPA VIREMENT"
    ''' <summary>
    ''' Unlike the other panels, nothing here resets the search. The force flag is only passed on to
    ''' the date combo.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSCT_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        MAJcbosearchEuroVirEnAttenteDateExecution(False, blnForcerRafraichissementPanel)
    End Sub
    ''' <summary>
    ''' Lists the distinct execution dates of credit transfers with no RECT_NUM for the selected
    ''' company, with TOUS first.
    ''' </summary>
    Private Sub MAJcbosearchEuroVirEnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnRemplirCombo As Boolean = False
        Dim i As Integer = 0
        Dim strRequete As String
        Dim dt As New DataTable
        Dim dtRemplir As New DataTable
        Dim dvTri As DataView
        'DECLARATON DE LA TABLE QUI VA RECEVOIR LE RESULTAT DE CETTE BOUCLE
        Dim rowSource As DataRow = Nothing
        Dim rowDestination As DataRow = Nothing
        blnRemplirCombo = False
        i = 0
        Dim col As New DataColumn
        strRequete = "SELECT CREDIT_TRANSFERT.CT_EXECUTION AS CT_EXECUTION FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.RECT_NUM IS NULL AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY CREDIT_TRANSFERT.CT_EXECUTION;"
        dt = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD)
        'RECUP DE LA LIGNE DU CBO
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "CT_EXECUTION"
        dtRemplir.Columns.Add(col)
        ' When no table comes back, only TOUS is listed.
        If dt IsNot Nothing Then
            For Each rowSource In dt.Rows
                If rowSource(0) Is DBNull.Value Then
                    rowDestination = dtRemplir.NewRow()
                    ' A missing execution date still gets its own entry, so those transfers can be
                    ' chosen.
                    rowDestination(0) = "Non renseignée"
                    dtRemplir.Rows.Add(rowDestination)
                Else
                    rowDestination = dtRemplir.NewRow()
                    ' Only the first 10 characters of the date text are kept, so the same day
                    ' appears once per distinct stored text.
                    rowDestination(0) = Left(CStr(rowSource(0)), 10)
                    dtRemplir.Rows.Add(rowDestination)
                End If
            Next
        End If
        rowSource = dtRemplir.NewRow
        rowSource(0) = "TOUS"
        dtRemplir.Rows.InsertAt(rowSource, 0)

        dvTri = New DataView(dtRemplir)
        'Tri du tableau sur la date d'exécution
        dvTri.Sort = "CT_EXECUTION DESC"
        'Indique si le cbo à été rempli ou pas
        If Not blnForcerRafraichissementPanel Then
            If cbosearchEuroVirEnAttenteDateExecution.Items.Count > 0 And cbosearchEuroVirEnAttenteDateExecution.Items.Count = dvTri.Table.Rows.Count Then
                Dim drvCboItems As DataRowView
                For Each drvCboItems In cbosearchEuroVirEnAttenteDateExecution.Items
                    If dvTri.Find(drvCboItems(0)) = -1 Then
                        blnRemplirCombo = True
                        Exit For
                    End If
                Next
            Else
                blnRemplirCombo = True
            End If
        Else
            blnRemplirCombo = True
        End If
        If blnRemplirCombo = True Then
            Dim intCurrentItemSelected As Integer
            If blnForcerRafraichissementPanel Then
                intCurrentItemSelected = 0
            Else
                'Si ce n'est pas un forcage du rafraichissement
                'on retient la date selectionnée avant le raffraichissement
                'afin de rechercher son index aprés le rafraichissement
                intCurrentItemSelected = IndexDansTableDeLaVue(dvTri, cbosearchEuroVirEnAttenteDateExecution.SelectedValue)
            End If

            cbosearchEuroVirEnAttenteDateExecution.ValueMember = "CT_EXECUTION"
            cbosearchEuroVirEnAttenteDateExecution.DisplayMember = "CT_EXECUTION"
            cbosearchEuroVirEnAttenteDateExecution.DataSource = dtRemplir
            If blnDropDownCombo And cbosearchEuroVirEnAttenteDateExecution.Items.Count > 0 Then
                If intCurrentItemSelected <> -1 And Not blnForcerRafraichissementPanel Then
                    'si l'utilisateur avait déjà changé l'element de la liste
                    cbosearchEuroVirEnAttenteDateExecution.SelectedIndex = intCurrentItemSelected
                Else
                    cbosearchEuroVirEnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cbosearchEuroVirEnAttenteDateExecution.Items.Count > 0 Then
                cbosearchEuroVirEnAttenteDateExecution.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region

#Region "RECHERCHE SEPA VIREMENT BENEFICIAIRES"
    ''' <summary>
    ''' Sets which beneficiary-group controls are enabled. On a forced refresh it only resets the
    ''' search and leaves their enabled state unchanged.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSCT_BENEFICIAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        If Not blnForcerRafraichissementPanel Then
            'Recuperation du libellé des groupes
            Dim dt As New DataTable
            Dim strRequete As String
            strRequete = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS REPERE FROM REPERE_BENEFICIAIRE GROUP BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
            dt = RecupererDonneesBase(strRequete, ModuleSEPACreditTransfert.BDD)
            ' Without any beneficiary group, both the option and the group combo are disabled.
            If dt.Rows.Count = 0 Then
                cesearchEuroVirBeneficiairesCePourLeGroupe.Enabled = False
                cbosearchEuroVirBeneficiairesGroupe.Enabled = False
            Else
                cesearchEuroVirBeneficiairesCePourLeGroupe.Enabled = True
                'Cas ou une liste à été créée mais ou le groupe vient de se vider manuellement
                If cesearchEuroVirBeneficiairesCePourLeGroupe.Checked = False Then
                    cbosearchEuroVirBeneficiairesGroupe.Enabled = False
                Else
                    cbosearchEuroVirBeneficiairesGroupe.Enabled = True
                End If
            End If
        Else
            RechercheInitRecherche()
        End If
    End Sub
#End Region


End Module
