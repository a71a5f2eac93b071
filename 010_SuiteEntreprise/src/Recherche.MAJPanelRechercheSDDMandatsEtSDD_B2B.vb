Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Module Recherche
#Region "Déclaration publique"

    '*******************************************************

    'Regroupement des destinataires

    Private Sub MAJcboselectionEuroPrelEncoursGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnrefreshcombo As Boolean
        Dim tableau_origine As New DataTable
        Dim tableau_cible As New DataTable
        Dim dataview_tableau_cible As DataView
        Dim i As Integer
        Dim row_origine As DataRow = Nothing
        Dim row_cible As DataRow = Nothing
        Dim strSQL As String

        Dim intpositionnement As Integer

        blnrefreshcombo = False
        i = 0


        'Création des colonnes 
        Dim col As New DataColumn

        ' on récupère la colonne de la requête SQL 

        strSQL = "SELECT Repere_Destinataire.DEST_REPERE AS Dest_REPERE " & _
               "FROM Repere_Destinataire " & _
               "GROUP BY Repere_Destinataire.DEST_REPERE;"

        ' GROUP BY gives each group label once, so the list holds no duplicates.
        tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirect.BDD(), True)

        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        tableau_cible.Columns.Add(col)


        'Obtention des données :
        For Each row_origine In tableau_origine.Rows
            row_cible = tableau_cible.NewRow
            ' Copies each value into a table whose single column is typed String and named
            ' DEST_REPERE, whatever type the query returns.
            row_cible(0) = row_origine.Item(0)
            tableau_cible.Rows.Add(row_cible)
        Next row_origine


        row_cible = tableau_cible.NewRow
        row_cible(0) = "TOUS"
        ' Inserted at position 0 so that SelectedIndex 0 in the bound table is always TOUS. The
        ' list therefore never has fewer than one row, even when the query returns nothing.
        tableau_cible.Rows.InsertAt(row_cible, 0)

        dataview_tableau_cible = New DataView(tableau_cible)
        ' Find needs this sort key to be set. The index it returns counts rows in sorted order,
        ' not in the order of tableau_cible.
        dataview_tableau_cible.Sort = "DEST_REPERE"

        'inutile de recharger les données si la liste a été chargé avec toutes les données

        ' avant d'afficher la liste de choix, on teste si la liste déroulante a déjà été renseigné et on compare le nombre de lignes et le contenu
        If Not blnForcerRafraichissementPanel Then
            ' Both counts include the TOUS row. An empty combo always triggers a rebuild, so the
            ' first call always loads the list.
            If cboselectionEuroPrelEncoursGroupe.Items.Count > 0 And cboselectionEuroPrelEncoursGroupe.Items.Count = dataview_tableau_cible.Table.Rows.Count Then

                'le nombre de ligne est identique, on vérifie si le contenu est identique
                For Each row As DataRowView In cboselectionEuroPrelEncoursGroupe.Items
                    ' A row only counts as unchanged if every value shown in the combo is still
                    ' found in the fresh query result. Equal counts alone are not enough.
                    intpositionnement = dataview_tableau_cible.Find(row.Item(0))
                    ' si l'élément affiché est absent de la table, on refresh la combo et on arrete de faire le test
                    If Not intpositionnement > -1 Then
                        'le contenu est différent, on refresh la liste 
                        blnrefreshcombo = True
                        ' One missing value is enough to rebuild, so the rest of the list is not
                        ' checked.
                        Exit For
                    End If
                Next

            Else
                blnrefreshcombo = True
            End If

        Else
            blnrefreshcombo = True
        End If


        'début de l'affichage du panel 
        If blnrefreshcombo = True Then

            'la recherche dans la liste est positionné à 0 si l'on force le rafraichissement de la liste
            If blnForcerRafraichissementPanel Then
                intpositionnement = 0
            Else
                ' Read the current position before the DataSource is replaced below, because
                ' rebinding resets the selection and the old value would be lost.
                intpositionnement = dataview_tableau_cible.Find(cboselectionEuroPrelEncoursGroupe.SelectedValue)
            End If

            ' DataTable column lookup is case-insensitive, so "Dest_REPERE" resolves to the
            ' DEST_REPERE column. Both members are set before DataSource so the new source binds
            ' with the right columns.
            cboselectionEuroPrelEncoursGroupe.ValueMember = "Dest_REPERE"
            cboselectionEuroPrelEncoursGroupe.DisplayMember = "Dest_REPERE"
            cboselectionEuroPrelEncoursGroupe.DataSource = tableau_cible

            'positionnement dans la combo 
            If blnDropDownCombo And cboselectionEuroPrelEncoursGroupe.Items.Count > 0 Then
                If (intpositionnement <> -1) And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelEncoursGroupe.SelectedIndex = tableau_cible.Rows.IndexOf(dataview_tableau_cible(intpositionnement).Row)
                Else
                    cboselectionEuroPrelEncoursGroupe.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelEncoursGroupe.Items.Count > 0 Then
                cboselectionEuroPrelEncoursGroupe.SelectedIndex = 0

            End If

        End If

    End Sub

    Private Sub MAJcboselectionEuroPrelEncoursCodeDest(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnrefreshcombo As Boolean
        Dim tableau_origine As New DataTable
        Dim tableau_cible As New DataTable
        Dim dataview_tableau_cible As DataView
        Dim i As Integer
        Dim j As Integer
        Dim row_origine As DataRow = Nothing
        Dim row_cible As DataRow = Nothing
        Dim strSQL As String

        Dim intpositionnement As Integer

        blnrefreshcombo = False
        i = 0


        'Création des colonnes 
        Dim col As DataColumn

        ' on récupère la colonne de la requête SQL 

        strSQL = "SELECT first(Destinataire.Dest_CODE) AS Dest_CODE, Destinataire.ID_Dest AS ID_Dest FROM Destinataire, Domiciliation_Destinataire, SOCIETE_Destinataire " & _
                 "WHERE Destinataire.ID_Dest=SOCIETE_Destinataire.ID_Dest AND Domiciliation_Destinataire.ID_Dest=Destinataire.ID_Dest AND SOCIETE_Destinataire.SOC_CODE=" & gintSocieteSelectionne & _
                 " GROUP BY Destinataire.ID_Dest ORDER BY first(Destinataire.Dest_CODE);"
        ' The joins keep only recipients that have a domiciliation and are linked to the selected
        ' company. Grouping on ID_Dest with first() yields one row per recipient even when it has
        ' several domiciliations.
        tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirect.BDD(), True)

        j = 0
        Do

            col = New DataColumn

            Select Case j
                Case 0            ' DEST_CODE
                    col.DataType = System.Type.GetType("System.String")
                    col.ColumnName = "DEST_CODE"

                Case 1          ' ID_DEST
                    ' The ID is stored as Double, and the query value is converted when it is
                    ' assigned.
                    col.DataType = System.Type.GetType("System.Double")
                    col.ColumnName = "ID_DEST"
            End Select

            tableau_cible.Columns.Add(col)

            j = j + 1
        Loop While j <= 1

        'Obtention des données :
        For Each row_origine In tableau_origine.Rows
            row_cible = tableau_cible.NewRow
            row_cible(0) = row_origine.Item(0)
            row_cible(1) = row_origine.Item(1)
            tableau_cible.Rows.Add(row_cible)
        Next row_origine


        row_cible = tableau_cible.NewRow

        row_cible(0) = "TOUS"
        ' The TOUS row carries the ID -1, which is the value the combo returns when it is
        ' selected.
        row_cible(1) = -1
        tableau_cible.Rows.InsertAt(row_cible, 0)

        dataview_tableau_cible = New DataView(tableau_cible)
        ' The sort is on the displayed code while ValueMember is ID_DEST. The content check below
        ' therefore looks up codes, and the selection lookup switches the sort to the ID.
        dataview_tableau_cible.Sort = "DEST_CODE"

        'inutile de recharger les données si la liste a été chargé avec toutes les données

        ' avant d'afficher la liste de choix, on teste si la liste déroulante a déjà été renseigné et on compare le nombre de lignes et le contenu
        If Not blnForcerRafraichissementPanel Then
            If cboselectionEuroPrelEncoursCodeDest.Items.Count > 0 And cboselectionEuroPrelEncoursCodeDest.Items.Count = dataview_tableau_cible.Table.Rows.Count Then

                'le nombre de ligne est identique, on vérifie si le contenu est identique
                For Each row As DataRowView In cboselectionEuroPrelEncoursCodeDest.Items
                    intpositionnement = dataview_tableau_cible.Find(row.Item(0))
                    ' si l'élément affiché est absent de la table, on refresh la combo et on arrete de faire le test
                    If Not intpositionnement > -1 Then
                        'le contenu est différent, on refresh la liste 
                        blnrefreshcombo = True
                        Exit For
                    End If
                Next

            Else
                blnrefreshcombo = True
            End If

        Else
            blnrefreshcombo = True
        End If


        'début de l'affichage du panel 
        If blnrefreshcombo = True Then

            'la recherche dans la liste est positionné à 0 si l'on force le rafraichissement de la liste
            If blnForcerRafraichissementPanel Then
                intpositionnement = 0
            Else
                dataview_tableau_cible.Sort = "ID_DEST"
                intpositionnement = dataview_tableau_cible.Find(cboselectionEuroPrelEncoursCodeDest.SelectedValue)
            End If

            ' The user sees the code, but SelectedValue returns the recipient ID.
            cboselectionEuroPrelEncoursCodeDest.ValueMember = "ID_DEST"
            cboselectionEuroPrelEncoursCodeDest.DisplayMember = "DEST_CODE"
            cboselectionEuroPrelEncoursCodeDest.DataSource = tableau_cible

            If blnDropDownCombo And cboselectionEuroPrelEncoursCodeDest.Items.Count > 0 Then
                If (intpositionnement <> -1) And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrelEncoursCodeDest.SelectedIndex = tableau_cible.Rows.IndexOf(dataview_tableau_cible(intpositionnement).Row)
                Else
                    cboselectionEuroPrelEncoursCodeDest.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrelEncoursCodeDest.Items.Count > 0 Then
                cboselectionEuroPrelEncoursCodeDest.SelectedIndex = 0
            End If

        End If


    End Sub

    ''' <summary>
    ''' When forcing, the search criteria are reset and both lists are rebuilt first. The unforced
    ''' calls below then run in every case.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_GESTION_DES_MANDATS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        'en cas de rafraichissement du panel on remet à null toutes les variables de recherche
        If blnForcerRafraichissementPanel Then

            RechercheInitRecherche()

            MAJcboselectionEuroPrelGestionDesMandatsGroupe(, blnForcerRafraichissementPanel)

            MAJcboselectionEuroPrelGestionDesMandatsICS(, blnForcerRafraichissementPanel)

        End If

        ' This routine ignores its flags, so it reloads the list and resets it to TOUS on every
        ' call, including right after a forced pass.
        MAJcboselectionEuroPrelGestionDesMandatsICS()
        ' After a forced pass this finds the list unchanged and leaves it bound as it is.
        MAJcboselectionEuroPrelGestionDesMandatsGroupe()

    End Sub

    ''' <summary>
    ''' Both parameters are unused. The list is always rebuilt and the selection always returns to
    ''' the first row.
    ''' </summary>
    Private Sub MAJcboselectionEuroPrelGestionDesMandatsICS(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim strSQL As String
        Dim dtICS As DataTable
        Dim row_origine As DataRow


        strSQL = "SELECT DISTINCT MANDAT.MANDAT_ICS FROM MANDAT " & _
                "WHERE MANDAT.SOC_CODE = " & gintSocieteSelectionne

        dtICS = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirect.BDD(), True)

        'ajout de la ligne  TOUS 
        row_origine = dtICS.NewRow

        row_origine(0) = "TOUS"
        ' With no mandates for the company, the table holds only this row, so Rows(0) below always
        ' exists.
        dtICS.Rows.InsertAt(row_origine, 0)

        'remplissage de la combo
        lueselectionEuroPrelGestionDesMandatsPourLICS.Properties.DataSource = dtICS

        ' This selects the TOUS row, which was inserted at index 0.
        lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue = dtICS.Rows(0).Item(0)

    End Sub

    Private Sub MAJcboselectionEuroPrelGestionDesMandatsGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnrefreshcombo As Boolean
        Dim tableau_origine As New DataTable
        Dim tableau_cible As New DataTable
        Dim dataview_tableau_cible As DataView
        Dim i As Integer
        Dim row_origine As DataRow = Nothing
        Dim row_cible As DataRow = Nothing
        Dim strSQL As String

        Dim intpositionnement As Integer

        blnrefreshcombo = False
        i = 0


        'Création des colonnes 
        Dim col As New DataColumn

        ' on récupère la colonne de la requête SQL 

        strSQL = "SELECT Repere_Destinataire.DEST_REPERE AS Dest_REPERE " & _
               "FROM Repere_Destinataire " & _
               "GROUP BY Repere_Destinataire.DEST_REPERE;"

        tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirect.BDD(), True)

        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DEST_REPERE"
        tableau_cible.Columns.Add(col)


        'Obtention des données :
        For Each row_origine In tableau_origine.Rows
            row_cible = tableau_cible.NewRow
            row_cible(0) = row_origine.Item(0)
            tableau_cible.Rows.Add(row_cible)
        Next row_origine


        row_cible = tableau_cible.NewRow
        row_cible(0) = "TOUS"
        tableau_cible.Rows.InsertAt(row_cible, 0)

        dataview_tableau_cible = New DataView(tableau_cible)
        dataview_tableau_cible.Sort = "DEST_REPERE"

        'inutile de recharger les données si la liste a été chargé avec toutes les données


        ' avant d'afficher la liste de choix, on teste si la liste déroulante a déjà été renseigné et on compare le nombre de lignes et le contenu
        If Not blnForcerRafraichissementPanel Then
            ' A LookUpEdit has no Items collection, so the change check reads the rows of the
            ' DataTable bound to it. An unbound or empty lookup always triggers a rebuild.
            If Not IsNothing(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 AndAlso TryCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count = dataview_tableau_cible.Table.Rows.Count Then

                'le nombre de ligne est identique, on vérifie si le contenu est identique
                For Each row As DataRow In TryCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows
                    intpositionnement = dataview_tableau_cible.Find(row.Item(0))
                    ' si l'élément affiché est absent de la table, on refresh la combo et on arrete de faire le test
                    If Not intpositionnement > -1 Then
                        'le contenu est différent, on refresh la liste 
                        blnrefreshcombo = True
                        Exit For
                    End If
                Next

            Else
                blnrefreshcombo = True
            End If

        Else
            blnrefreshcombo = True
        End If


        'début de l'affichage du panel 
        If blnrefreshcombo = True Then

            'la recherche dans la liste est positionné à 0 si l'on force le rafraichissement de la liste
            If blnForcerRafraichissementPanel Then
                intpositionnement = 0
            Else
                ' This position is taken from the edit value before DataSource is replaced below.
                intpositionnement = dataview_tableau_cible.Find(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue)
            End If

            lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.ValueMember = "DEST_REPERE"
            lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DisplayMember = "DEST_REPERE"
            lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource = tableau_cible

            'positionnement dans lueselectionEuroPrelGestionDesMandatsPourLeGroupe
            If blnDropDownCombo AndAlso Not IsNothing(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 Then
                If (intpositionnement <> -1) AndAlso Not blnForcerRafraichissementPanel Then
                    ' ItemIndex plays the same role for the LookUpEdit that SelectedIndex plays
                    ' for the combos.
                    lueselectionEuroPrelGestionDesMandatsPourLeGroupe.ItemIndex = tableau_cible.Rows.IndexOf(dataview_tableau_cible(intpositionnement).Row)
                Else
                    lueselectionEuroPrelGestionDesMandatsPourLeGroupe.ItemIndex = 0
                End If
            ElseIf Not IsNothing(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource) AndAlso TryCast(lueselectionEuroPrelGestionDesMandatsPourLeGroupe.Properties.DataSource, DataTable).Rows.Count > 0 Then
                lueselectionEuroPrelGestionDesMandatsPourLeGroupe.ItemIndex = 0

            End If

        End If

    End Sub


    '*******************************************************

    Private Sub RechercheMAJPanelRechercheSDD_B2B_EN_ATTENTE(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' The drop-down flag is not passed on, and the ICS routine takes no flags at all, so it
        ' reloads on every call.
        MAJcboselectionEuroPrel_B2BEnAttenteDateExecution(, blnForcerRafraichissementPanel)
        MAJlueselectionEuroPrel_B2BEnAttenteICS()
    End Sub


    '*******************************************************

    Friend WithEvents cboselectionEuroPrel_B2BEnAttenteDateExecution As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private Sub MAJcboselectionEuroPrel_B2BEnAttenteDateExecution(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim blnrefreshcombo As Boolean
        Dim tableau_origine As New DataTable
        Dim tableau_cible As New DataTable
        Dim dataview_tableau_cible As DataView
        Dim i As Integer
        Dim row_origine As DataRow = Nothing
        Dim row_cible As DataRow = Nothing
        Dim strSQL As String

        Dim intpositionnement As Integer

        blnrefreshcombo = False
        i = 0


        'Création des colonnes 
        Dim col As New DataColumn

        ' on récupère la colonne de la requête SQL 

        strSQL = "SELECT DEBIT_DIRECT.DD_EXECUTION AS DD_EXECUTION " & _
                "FROM DEBIT_DIRECT " & _
                "WHERE DEBIT_DIRECT.REDD_NUM IS NULL AND DEBIT_DIRECT.SOC_CODE=" & gintSocieteSelectionne & _
                " GROUP BY DEBIT_DIRECT.DD_EXECUTION;"

        ' This list reads the B2B database, while the group list reads the SEPA direct debit
        ' database. Only debits not yet attached to a remittance (REDD_NUM null) for the selected
        ' company are listed.
        tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True)
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "DD_EXECUTION"
        tableau_cible.Columns.Add(col)

        'Obtention des données :
        For Each row_origine In tableau_origine.Rows

            ' A pending debit with no execution date is listed as "Non renseignée" rather than as
            ' an empty entry.
            If row_origine(0) Is DBNull.Value Then
                row_cible = tableau_cible.NewRow
                row_cible(0) = "Non renseignée"
                tableau_cible.Rows.Add(row_cible)

            Else
                row_cible = tableau_cible.NewRow
                ' Keeps only the first 10 characters of the value's text form, so a date written
                ' as dd/MM/yyyy stays whole and any time part after it is dropped. Rows that
                ' differ only after the tenth character come out as identical entries.
                row_cible(0) = Left(row_origine(0), 10)
                tableau_cible.Rows.Add(row_cible)

            End If
        Next row_origine


        row_cible = tableau_cible.NewRow
        row_cible(0) = "TOUS"

        tableau_cible.Rows.InsertAt(row_cible, 0)

        dataview_tableau_cible = New DataView(tableau_cible)

        'Modif le 09/07/2019
        dataview_tableau_cible.Sort = "DD_EXECUTION DESC"

        'inutile de recharger les données si la liste a été chargé avec toutes les données

        ' avant d'afficher la liste de choix, on teste si la liste déroulante a déjà été renseigné et on compare le nombre de lignes et le contenu
        If Not blnForcerRafraichissementPanel Then
            If cboselectionEuroPrel_B2BEnAttenteDateExecution.Items.Count > 0 And cboselectionEuroPrel_B2BEnAttenteDateExecution.Items.Count = dataview_tableau_cible.Table.Rows.Count Then

                'le nombre de ligne est identique, on vérifie si le contenu est identique
                For Each row As DataRowView In cboselectionEuroPrel_B2BEnAttenteDateExecution.Items
                    intpositionnement = dataview_tableau_cible.Find(row.Item(0))
                    ' si l'élément affiché est absent de la table, on refresh la combo et on arrete de faire le test
                    If Not intpositionnement > -1 Then
                        'le contenu est différent, on refresh la liste 
                        blnrefreshcombo = True
                        Exit For
                    End If
                Next

            Else
                blnrefreshcombo = True
            End If

        Else
            blnrefreshcombo = True
        End If


        'début de l'affichage du panel
        If blnrefreshcombo = True Then

            'la recherche dans la liste est positionné à 0 si l'on force le rafraichissement de la liste
            If blnForcerRafraichissementPanel Then
                intpositionnement = 0
            Else
                intpositionnement = dataview_tableau_cible.Find(cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedValue)
            End If

            cboselectionEuroPrel_B2BEnAttenteDateExecution.ValueMember = "DD_EXECUTION"
            cboselectionEuroPrel_B2BEnAttenteDateExecution.DisplayMember = "DD_EXECUTION"
            cboselectionEuroPrel_B2BEnAttenteDateExecution.DataSource = tableau_cible

            'positionnement dans la combo 
            If blnDropDownCombo And cboselectionEuroPrel_B2BEnAttenteDateExecution.Items.Count > 0 Then
                If (intpositionnement <> -1) And Not blnForcerRafraichissementPanel Then
                    cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedIndex = tableau_cible.Rows.IndexOf(dataview_tableau_cible(intpositionnement).Row)
                Else
                    cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedIndex = 0
                End If
            ElseIf cboselectionEuroPrel_B2BEnAttenteDateExecution.Items.Count > 0 Then
                cboselectionEuroPrel_B2BEnAttenteDateExecution.SelectedIndex = 0

            End If

        End If

    End Sub

    Friend WithEvents lueselectionEuroPrel_B2BEnAttenteICS As DevExpress.XtraEditors.LookUpEdit
    Private Sub MAJlueselectionEuroPrel_B2BEnAttenteICS()
        Dim dtFac As DataTable
        Dim strSQL As String
        Dim row As DataRow

        Dim strICS As String

        strSQL = Nothing
        dtFac = Nothing

        strICS = Nothing

        'on récupère la valeur avant refresh du lookup si cela existe
        If Not IsNothing(lueselectionEuroPrel_B2BEnAttenteICS.EditValue) AndAlso Not Trim(lueselectionEuroPrel_B2BEnAttenteICS.EditValue.ToString) = "" Then
            ' The current value is saved before the table is replaced, so that a refresh keeps the
            ' user's choice. A blank value counts as no choice.
            strICS = lueselectionEuroPrel_B2BEnAttenteICS.EditValue.ToString
        End If

        ' Issuer identifiers come from the company database, limited to the selected company's
        ' domiciliations that are registered for the B2B application.
        strSQL = "SELECT DOS_EMETTEUR AS MANDAT_ICS FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                              "WHERE  DOMICILIATION_SOCIETE.SOC_CODE=" & gintSocieteSelectionne.ToString & _
                              " AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='B2B' GROUP BY DOS_EMETTEUR ORDER BY DOS_EMETTEUR;"

        dtFac = RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD(), True)

        lueselectionEuroPrel_B2BEnAttenteICS.Properties.ValueMember = "MANDAT_ICS"
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.DisplayMember = "MANDAT_ICS"
        lueselectionEuroPrel_B2BEnAttenteICS.Properties.DataSource = dtFac


        'ajout de la ligne TOUS 
        row = dtFac.NewRow
        ' This list uses "Tous", not "TOUS" as the other lists do. Any comparison with the text
        ' must match that case.
        row.Item("MANDAT_ICS") = "Tous"
        ' The row is inserted into the table that is already bound, so it appears at the top of
        ' the lookup without another bind.
        dtFac.Rows.InsertAt(row, 0)


        'la valeur avant refresh du lookup si elle existait 
        If Not IsNothing(strICS) Then
            ' The saved value is written back as text, whether or not it is still among the
            ' reloaded identifiers.
            lueselectionEuroPrel_B2BEnAttenteICS.EditValue = strICS
        Else

            'sinon la 1ère ligne du datatable est sélectionnée
            lueselectionEuroPrel_B2BEnAttenteICS.ItemIndex = 0

        End If

    End Sub


    '*******************************************************

    ''' <summary>
    ''' Only enables or disables controls here. The group combo is usable only when at least one
    ''' group exists and the check box is ticked.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_DESTINATAIRES(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        Dim tableau_origine As New DataTable
        Dim strSQL As String


        If Not blnForcerRafraichissementPanel Then

            ' on récupère les données de la requête SQL 

            strSQL = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE " & _
                     "FROM REPERE_DESTINATAIRE " & _
                     "GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"

            tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True)

            ' With no groups, neither the check box nor the combo can be used.
            If tableau_origine.Rows.Count = 0 Then
                cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Enabled = False
                cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False
            Else
                cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Enabled = True
                If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked = False Then
                    cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False
                Else
                    cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = True
                End If
            End If

        Else
            ' A forced refresh only resets the search criteria and leaves the enabled states as
            ' they are.
            RechercheInitRecherche()
        End If

    End Sub

    ''' <summary>
    ''' The list is built only while the check box is ticked. Otherwise the combo is just disabled
    ''' and its content is left unchanged.
    ''' </summary>
    Private Sub MAJcbosearchEuroPrel_B2BDestinatairesGroupe(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementCombo As Boolean = False) 'Cette valeur de Repere est issue de la base héritée car en environnement SEPA les Repères sont créés manuellement, donc dispersés
        Dim blnrefreshcombo As Boolean
        Dim tableau_origine As New DataTable
        Dim tableau_cible As New DataTable
        Dim dataview_tableau_cible As DataView
        Dim i As Integer
        Dim j As Integer
        Dim row_origine As DataRow = Nothing
        Dim row_cible As DataRow = Nothing
        Dim strSQL As String

        Dim intpositionnement As Integer

        If cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked Then

            cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = True

            blnrefreshcombo = False
            i = 0
            j = 0

            'Création des colonnes 
            Dim col As New DataColumn

            ' on récupère les données de la requête SQL 

            strSQL = "SELECT REPERE_DESTINATAIRE.DEST_REPERE AS REPERE " & _
                     "FROM REPERE_DESTINATAIRE " & _
                     "GROUP BY REPERE_DESTINATAIRE.DEST_REPERE;"

            tableau_origine = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True)

            ' on les attribue à tableau_cible qui ne comportera donc qu'une seule colonne par défaut
            col.DataType = System.Type.GetType("System.String")
            col.ColumnName = "REPERE"
            tableau_cible.Columns.Add(col)


            'Obtention des données :
            For Each row_origine In tableau_origine.Rows
                row_cible = tableau_cible.NewRow
                row_cible(0) = row_origine.Item(0)
                tableau_cible.Rows.Add(row_cible)
            Next row_origine

            'on teste si le datatable d'origine ne contient aucune ligne 
            If tableau_origine.Rows.Count = 0 Then

                row_cible = tableau_cible.NewRow
                row_cible(0) = "Aucun groupe"
                tableau_cible.Rows.Add(row_cible)
            End If

            dataview_tableau_cible = New DataView(tableau_cible)
            dataview_tableau_cible.Sort = "REPERE"

            'inutile de recharger les données si la liste a été chargé avec toutes les données

            ' avant d'afficher la liste de choix, on teste si la liste déroulante a déjà été renseigné et on compare le nombre de lignes et le contenu
            If Not blnForcerRafraichissementCombo Then
                ' The same change check as the other combos applies: equal counts and every shown
                ' value still present means no rebuild.
                If cbosearchEuroPrel_B2BDestinatairesGroupe.Items.Count > 0 And cbosearchEuroPrel_B2BDestinatairesGroupe.Items.Count = dataview_tableau_cible.Table.Rows.Count Then

                    'le nombre de ligne est identique, on vérifie si le contenu est identique
                    For Each row As DataRowView In cbosearchEuroPrel_B2BDestinatairesGroupe.Items
                        intpositionnement = dataview_tableau_cible.Find(row.Item(0))
                        ' si l'élément affiché est absent de la table, on refresh la combo et on arrete de faire le test
                        If Not intpositionnement > -1 Then
                            'le contenu est différent, on refresh la liste 
                            blnrefreshcombo = True
                            Exit For
                        End If
                    Next

                Else
                    blnrefreshcombo = True
                End If

            Else
                blnrefreshcombo = True
            End If


            'début de l'affichage du panel 
            If blnrefreshcombo = True Then

                'la recherche dans la liste est positionné à 0 si l'on force le rafraichissement de la liste
                If blnForcerRafraichissementCombo Then
                    intpositionnement = 0
                Else
                    ' Read before the rebind below, which resets the selection.
                    intpositionnement = dataview_tableau_cible.Find(cbosearchEuroPrel_B2BDestinatairesGroupe.SelectedValue)
                End If


                cbosearchEuroPrel_B2BDestinatairesGroupe.ValueMember = "REPERE"
                cbosearchEuroPrel_B2BDestinatairesGroupe.DisplayMember = "REPERE"
                cbosearchEuroPrel_B2BDestinatairesGroupe.DataSource = tableau_cible

                'positionnement dans la combo 
                If blnDropDownCombo And cbosearchEuroPrel_B2BDestinatairesGroupe.Items.Count > 0 Then
                    If (intpositionnement <> -1) And Not blnForcerRafraichissementCombo Then
                        cbosearchEuroPrel_B2BDestinatairesGroupe.SelectedIndex = tableau_cible.Rows.IndexOf(dataview_tableau_cible(intpositionnement).Row)
                    Else
                        cbosearchEuroPrel_B2BDestinatairesGroupe.SelectedIndex = 0
                    End If
                ElseIf cbosearchEuroPrel_B2BDestinatairesGroupe.Items.Count > 0 Then
                    cbosearchEuroPrel_B2BDestinatairesGroupe.SelectedIndex = 0
                End If
            End If
        Else
            cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The drop-down flag is always passed as False, whatever the caller supplies. Only the force
    ''' flag and the group name are passed through.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheSDD_B2B_GROUPE_Dest(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing)

        If blnForcerRafraichissementPanel Then
            ' Resetting the criteria happens before the list is reloaded, so the reload starts
            ' from cleared search values.
            RechercheInitRecherche()
        End If

        'Alim du combobox
        MAJcboselectionEuroPrel_B2BGroupesDeDestPourLeGroupe(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

    End Sub
#End Region

End Module
