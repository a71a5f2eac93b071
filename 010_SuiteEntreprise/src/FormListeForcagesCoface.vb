' Lists the forced bills of one company and lets the user mark each one as validated. The load
' routine fills the company combo first, selects its first entry and then builds
' DataTableOperation from a join of EFFET and CONTEXTE_FORCAGE. Each change of the focused grid
' row or column redraws three small tables (before, limit, after) and three index labels from that
' row. When the form closes with OK, ValiderEffets writes the VALIDER checkboxes back to
' CONTEXTE_FORCAGE. The flag blnActiverEventCboSelectChanged is shared by the combo loader and the
' combo's change handler, so that rebinding the combo does not trigger a grid reload.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Class FormListeForcagesCoface

    ''' <summary>
    ''' Runs the designer setup first, then applies the shared icon and logos and shows the Turbo
    ''' logo only when the global flag is set; the logo is always sized to 132x50 and stretched.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'REMARQUE : l'appel de procédure est requis par le Concepteur Windows Form
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        'Générer le logo Turbo
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo

        ' Translation runs last so that it walks the full control tree built by
        ' InitializeComponent.
        GeneralRechercherControlATraduire(Me)

    End Sub

#Region " Déclaration des variables de classe"

    ''' <summary>
    ''' Created in code rather than by the designer, and placed inside the grid's own Controls only
    ''' when a refresh yields no rows; the same instance is reused on every refresh.
    ''' </summary>
    Private lblAucunEffet As New System.Windows.Forms.Label

    ''' <summary>
    ''' Receives the CLI_RATING_INT value of the focused row each time PreremplirDataGrid finds
    ''' rows.
    ''' </summary>
    Private intIdElementSelectionne As Integer

    ''' <summary>
    ''' Bound to cboSociete; set to Nothing at the start of each reload and stays Nothing if the
    ''' first query returns no codes.
    ''' </summary>
    Private objTableSocietes As New DataTable
    ''' <summary>
    ''' Gate for cboSociete_SelectedIndexChanged: it stays False while the combo is unbound or
    ''' rebound, and it becomes True only after a successful binding in RemplirComboSociete.
    ''' </summary>
    Private blnActiverEventCboSelectChanged As Boolean = False

    Private WithEvents MenuClicDroit As New ContextMenu
    Private WithEvents mnuRapportXML As New MenuItem
    Private WithEvents mnuSupprimer As New MenuItem

#End Region

#Region " Méthodes et fonctions propres au formulaire"

    ''' <summary>
    ''' Reloads DataTableOperation for the selected company, with the newest forcing first, deriving
    ''' EFF_ETAT, CLI_RATING_INT and VALIDER per row; then it switches the grid between its empty
    ''' and filled states and fills the context labels from row 0.
    ''' </summary>
    Private Sub PreremplirDataGrid()

        Dim DR_Temp As DataRow
        Dim DR_Ligne As DataRow
        Dim DT_Resultat As DataTable
        Dim strRequete As String
        Dim intCodeSociete As Integer
        Dim DT_Ligne As New DataTable

        ' Stays -1 when the combo has no selection, and this value goes into the WHERE clause as
        ' is.
        intCodeSociete = -1

        'Récupération du code société de la société sélectionnée
        If cboSociete.SelectedValue IsNot Nothing Then
            ' Relies on implicit conversion of SelectedValue to Integer.
            intCodeSociete = cboSociete.SelectedValue
        End If

        'Récupération de la liste des effets forcés 
        strRequete = _
            "SELECT CONTEXTE_FORCAGE.CONT_PROFIL AS CONT_PROFIL, " & _
            " CONTEXTE_FORCAGE.CONT_DATE AS CONT_DATE, " & _
            " EFFET.CLI_CODE AS CLI_CODE, " & _
            " EFFET.EFF_MONTANT AS EFF_MONTANT, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE AS RISQUE, " & _
            " '' AS EFF_ETAT, " & _
            " EFFET.EFF_ECHEANCE AS EFF_ECHEANCE, " & _
            " EFFET.REE_NUM AS REE_NUM, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_1_AVANT AS CONT_RISQUE_1_AVANT, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_1_LIMITE AS CONT_RISQUE_1_LIMITE, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_1_APRES AS CONT_RISQUE_1_APRES, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_2_AVANT AS CONT_RISQUE_2_AVANT, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_2_LIMITE AS CONT_RISQUE_2_LIMITE, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_2_APRES AS CONT_RISQUE_2_APRES, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_3_AVANT AS CONT_RISQUE_3_AVANT, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_3_LIMITE AS CONT_RISQUE_3_LIMITE, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_3_APRES AS CONT_RISQUE_3_APRES, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_FORT_AVANT AS CONT_RISQUE_FORT_AVANT, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_FORT_LIMITE AS CONT_RISQUE_FORT_LIMITE, " & _
            " CONTEXTE_FORCAGE.CONT_RISQUE_FORT_APRES AS CONT_RISQUE_FORT_APRES, " & _
            "CONTEXTE_FORCAGE.CONT_INDICE_AVANT AS CONT_INDICE_AVANT, " & _
            " CONTEXTE_FORCAGE.CONT_INDICE_LIMITE AS CONT_INDICE_LIMITE, " & _
            " CONTEXTE_FORCAGE.CONT_INDICE_APRES AS CONT_INDICE_APRES, " & _
            " 0 AS CLI_RATING_INT, " & _
            " CONTEXTE_FORCAGE.EFF_NUM AS EFF_NUM, " & _
            " EFFET.EFF_SIREN AS EFF_SIREN, " & _
            " EFFET.EFF_RS AS EFF_RS, " & _
            " EFFET.SOC_CODE AS SOC_CODE, " & _
            " CONTEXTE_FORCAGE.CONT_PROFIL_VALID AS CONT_PROFIL_VALID " & _
            " FROM EFFET INNER JOIN CONTEXTE_FORCAGE ON EFFET.EFF_NUM = CONTEXTE_FORCAGE.EFF_NUM " & _
            " WHERE EFFET.SOC_CODE = " & intCodeSociete & " " & _
            " ORDER BY CONTEXTE_FORCAGE.CONT_DATE DESC ; "

        ' The New DataTable is immediately replaced by the call result; Nothing from the call
        ' means the query failed.
        DT_Resultat = New DataTable
        DT_Resultat = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

        'Si la requête a retournée une erreur
        If DT_Resultat Is Nothing Then
            ' On a query error the grid, buttons and labels keep their previous content.
            Exit Sub
        End If

        ' Clearing happens only after a successful query, so a refresh replaces rows rather than
        ' appending them.
        Me.DataTableOperation.Rows.Clear()

        'S'il y a des données , 
        If DT_Resultat.Rows.Count > 0 Then

            'Boucler sur les données
            For Each DR_Temp In DT_Resultat.Rows

                'ajouter les données dans le tableau de base de l'état des opérations
                DR_Ligne = Me.DataTableOperation.NewRow

                'Remplissage des données venant de la base
                If DR_Temp("CONT_PROFIL") IsNot System.DBNull.Value Then
                    ' A null profile becomes an empty string; LblProfil.Text is later assigned
                    ' straight from row 0 of this column.
                    DR_Ligne("CONT_PROFIL") = DR_Temp("CONT_PROFIL")
                Else
                    DR_Ligne("CONT_PROFIL") = ""
                End If

                DR_Ligne("CONT_DATE") = DR_Temp("CONT_DATE")
                DR_Ligne("CLI_CODE") = DR_Temp("CLI_CODE")
                DR_Ligne("EFF_MONTANT") = DR_Temp("EFF_MONTANT")
                DR_Ligne("RISQUE") = DR_Temp("RISQUE")

                'Si l'effet a une échéance
                If DR_Temp("REE_NUM") IsNot System.DBNull.Value AndAlso IsNumeric(DR_Temp("REE_NUM")) Then
                    'Si l'effet est échu , valeur 
                    If DR_Temp("EFF_ECHEANCE") IsNot System.DBNull.Value AndAlso DirectCast(DR_Temp("EFF_ECHEANCE"), Date) > Date.Today Then
                        ' Three states: a numeric REE_NUM counts as remitted; a remitted bill
                        ' whose due date is after today is "not yet due"; a null due date, or one
                        ' of today or earlier, gives "due"; otherwise "Non remis". For example, a
                        ' due date of tomorrow gives "Remis et non échus", and a due date of today
                        ' gives "Remis et échus". These texts are not passed through Traduire.
                        DR_Ligne("EFF_ETAT") = "Remis et non échus"
                    Else
                        DR_Ligne("EFF_ETAT") = "Remis et échus"
                    End If
                Else
                    DR_Ligne("EFF_ETAT") = "Non remis"
                End If

                DR_Ligne("EFF_ECHEANCE") = DR_Temp("EFF_ECHEANCE")
                DR_Ligne("REE_NUM") = DR_Temp("REE_NUM")

                ' Copied raw, DBNull included; RemplirGraphique reads these columns later for the
                ' focused row.
                DR_Ligne("CONT_RISQUE_1_AVANT") = DR_Temp("CONT_RISQUE_1_AVANT")
                DR_Ligne("CONT_RISQUE_1_LIMITE") = DR_Temp("CONT_RISQUE_1_LIMITE")
                DR_Ligne("CONT_RISQUE_1_APRES") = DR_Temp("CONT_RISQUE_1_APRES")
                DR_Ligne("CONT_RISQUE_2_AVANT") = DR_Temp("CONT_RISQUE_2_AVANT")
                DR_Ligne("CONT_RISQUE_2_LIMITE") = DR_Temp("CONT_RISQUE_2_LIMITE")
                DR_Ligne("CONT_RISQUE_2_APRES") = DR_Temp("CONT_RISQUE_2_APRES")
                DR_Ligne("CONT_RISQUE_3_AVANT") = DR_Temp("CONT_RISQUE_3_AVANT")
                DR_Ligne("CONT_RISQUE_3_LIMITE") = DR_Temp("CONT_RISQUE_3_LIMITE")
                DR_Ligne("CONT_RISQUE_3_APRES") = DR_Temp("CONT_RISQUE_3_APRES")
                DR_Ligne("CONT_RISQUE_FORT_AVANT") = DR_Temp("CONT_RISQUE_FORT_AVANT")
                DR_Ligne("CONT_RISQUE_FORT_LIMITE") = DR_Temp("CONT_RISQUE_FORT_LIMITE")
                DR_Ligne("CONT_RISQUE_FORT_APRES") = DR_Temp("CONT_RISQUE_FORT_APRES")

                DR_Ligne("CONT_INDICE_AVANT") = DR_Temp("CONT_INDICE_AVANT")
                DR_Ligne("CONT_INDICE_LIMITE") = DR_Temp("CONT_INDICE_LIMITE")
                DR_Ligne("CONT_INDICE_APRES") = DR_Temp("CONT_INDICE_APRES")

                'Remplissage selon le mode de valeur de l'indice
                If IsNumeric(DR_Temp("RISQUE")) Then
                    ' RISQUE is copied as an integer when numeric, so "7" gives 7; a non-numeric
                    ' or null value gives 0, since IsNumeric is False for DBNull.
                    DR_Ligne("CLI_RATING_INT") = CInt(DR_Temp("RISQUE"))
                Else
                    DR_Ligne("CLI_RATING_INT") = 0
                End If

                DR_Ligne("EFF_NUM") = DR_Temp("EFF_NUM")
                ' The bill's SIREN and company name land in the grid table's CLI_ columns.
                DR_Ligne("CLI_SIREN") = DR_Temp("EFF_SIREN")
                DR_Ligne("CLI_RS") = DR_Temp("EFF_RS")
                DR_Ligne("SOC_CODE") = DR_Temp("SOC_CODE")

                If DR_Temp("CONT_PROFIL_VALID") Is DBNull.Value OrElse DR_Temp("CONT_PROFIL_VALID").ToString = "" Then
                    ' VALIDER is checked only when a validating profile is stored and not empty;
                    ' ValiderEffets reads this column back on closing.
                    DR_Ligne("VALIDER") = False
                Else
                    DR_Ligne("VALIDER") = True
                End If

                'Ajout de la ligne à la fin du tableau
                Me.DataTableOperation.Rows.Add(DR_Ligne)

            Next

        End If

        'S'il n'y a aucun effet,
        If (DataTableOperation Is Nothing) OrElse (DataTableOperation.Rows.Count = 0) Then

            'Mettre à jour la visibilité et l'activation des contrôles
            btnImprimer.Enabled = False
            btnRapport.Enabled = False

            ' Overlays the grid just below its header, spanning the grid's width and anchored to
            ' stretch with it.
            lblAucunEffet.Location = New Point(0, 27)
            lblAucunEffet.Size = New System.Drawing.Size(GridControlOperation.Width, 20)
            lblAucunEffet.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            lblAucunEffet.Text = Traduire("Aucune opération filtrée")

            ' Added to the grid only once; later refreshes just show or hide it.
            If lblAucunEffet.Parent Is Nothing Then
                GridControlOperation.Controls.Add(lblAucunEffet)
            End If

            lblAucunEffet.Show()

            ' Disabling the grid keeps the empty view from taking focus or editing.
            GridControlOperation.Enabled = False

            'Sinon,
        Else

            ' Read only when rows exist, so a focused row is available to read from.
            intIdElementSelectionne = RecupererIdElementSelectionne()

            'Mettre à jour la visibilité et l'activation des contrôles
            btnImprimer.Enabled = True
            btnRapport.Enabled = True

            ' Hides the empty-state label, which may still be attached from an earlier empty
            ' refresh.
            lblAucunEffet.Hide()

            GridControlOperation.Enabled = True

            'on selection la première ligne
            SelectionnerLigneOuCellule(0)

        End If

        'si on a au moin une ligne dans le tableau du filtre
        If DataTableOperation.Rows.Count > 0 Then

            'on rempli la partie contexte
            lblCodeClient.Text = DataTableOperation.Rows(0)("CLI_CODE")
            ' The context labels show row 0 of the table, not the focused row; CLI_CODE and
            ' CONT_DATE reach Text through implicit conversion.
            lblMontant.Text = DataTableOperation.Rows(0)("EFF_MONTANT").ToString & " EUR"
            LblProfil.Text = DataTableOperation.Rows(0)("CONT_PROFIL")
            LblDate.Text = DataTableOperation.Rows(0)("CONT_DATE")

            'si on a pas de lignes dans le tableau du filtre
        Else

            'on vide les champs
            lblCodeClient.ResetText()
            ' Empty result: the context labels are cleared instead of keeping the previous
            ' company's values.
            lblMontant.ResetText()
            LblProfil.ResetText()
            LblDate.ResetText()

        End If

    End Sub

    ''' <summary>
    ''' Moves focus only when the view already has selected rows; otherwise it does nothing. With a
    ''' column name, that cell is also selected.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        'Si l'une des cellules du grid est sélectionnée
        If GridViewOperation.SelectedRowsCount > 0 Then

            'Positionner le handle vers la ligne
            GridViewOperation.FocusedRowHandle = intRowHandleGVPP

            'Si la colonne est renseignée
            If strNomColumnPP <> "" Then
                GridViewOperation.SelectCell(intRowHandleGVPP, GridViewOperation.Columns(strNomColumnPP))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the focused row's CLI_RATING_INT through CInt.
    ''' </summary>
    Private Function RecupererIdElementSelectionne() As Integer

        Dim intId As Integer

        'Récupérer l'id de la ligne sélectionnée
        intId = CInt(GridViewOperation.GetFocusedRowCellValue(GridViewOperation.Columns("CLI_RATING_INT")))

        Return intId

    End Function

    ''' <summary>
    ''' Rebuilds DataTableAvant, DataTableLimite and DataTableApres as four (label, value) rows each
    ''' from the focused row, and shows the three indices divided by 100 with 2 decimals; for
    ''' example, 1234 is shown as 12.34, and a null index is shown as "-".
    ''' </summary>
    Private Sub RemplirGraphique()

        Dim drFocuseRow As DataRow

        If GridViewOperation.RowCount > 0 Then

            ' The helper returns the DataRow behind the focused grid row.
            drFocuseRow = DataGrid1.DataGridRecupererLigneSelectionnee(GridViewOperation)

            ' Clearing first keeps exactly four rows per table after each focus change.
            Me.DataTableAvant.Rows.Clear()
            Me.DataTableLimite.Rows.Clear()
            Me.DataTableApres.Rows.Clear()

            'remplissage de la table avant
            Me.DataTableAvant.Rows.Add(New Object() {"Score 1", drFocuseRow("CONT_RISQUE_1_AVANT")})
            Me.DataTableAvant.Rows.Add(New Object() {"Score 2", drFocuseRow("CONT_RISQUE_2_AVANT")})
            Me.DataTableAvant.Rows.Add(New Object() {"Score 3", drFocuseRow("CONT_RISQUE_3_AVANT")})
            Me.DataTableAvant.Rows.Add(New Object() {"Risque fort", drFocuseRow("CONT_RISQUE_FORT_AVANT")})

            'remplissage de la table limite
            Me.DataTableLimite.Rows.Add(New Object() {"Score 1", drFocuseRow("CONT_RISQUE_1_LIMITE")})
            Me.DataTableLimite.Rows.Add(New Object() {"Score 2", drFocuseRow("CONT_RISQUE_2_LIMITE")})
            Me.DataTableLimite.Rows.Add(New Object() {"Score 3", drFocuseRow("CONT_RISQUE_3_LIMITE")})
            Me.DataTableLimite.Rows.Add(New Object() {"Risque fort", drFocuseRow("CONT_RISQUE_FORT_LIMITE")})

            'remplissage de la table apres
            Me.DataTableApres.Rows.Add(New Object() {"Score 1", drFocuseRow("CONT_RISQUE_1_APRES")})
            Me.DataTableApres.Rows.Add(New Object() {"Score 2", drFocuseRow("CONT_RISQUE_2_APRES")})
            Me.DataTableApres.Rows.Add(New Object() {"Score 3", drFocuseRow("CONT_RISQUE_3_APRES")})
            Me.DataTableApres.Rows.Add(New Object() {"Risque fort", drFocuseRow("CONT_RISQUE_FORT_APRES")})

            If drFocuseRow("CONT_INDICE_AVANT") IsNot DBNull.Value Then
                Me.lblIndiceAvant.Text = FormaterMontant((CDbl(drFocuseRow("CONT_INDICE_AVANT")) / 100), 2)
            Else
                Me.lblIndiceAvant.Text = "-"
            End If

            If drFocuseRow("CONT_INDICE_LIMITE") IsNot DBNull.Value Then
                Me.lblIndiceLimite.Text = FormaterMontant((CDbl(drFocuseRow("CONT_INDICE_LIMITE")) / 100), 2)
            Else
                Me.lblIndiceLimite.Text = "-"
            End If

            If drFocuseRow("CONT_INDICE_APRES") IsNot DBNull.Value Then
                Me.lblIndiceApres.Text = FormaterMontant((CDbl(drFocuseRow("CONT_INDICE_APRES")) / 100), 2)
            Else
                Me.lblIndiceApres.Text = "-"
            End If

        Else

            'vider les indices
            Me.lblIndiceAvant.ResetText()
            ' With an empty grid the charts keep their rows, but the index labels are blanked.
            Me.lblIndiceLimite.ResetText()
            Me.lblIndiceApres.ResetText()

        End If

    End Sub

    Private Sub GestionClicDroit()

    End Sub

    ''' <summary>
    ''' Works in two steps. It first takes the distinct SOC_CODEs that have forced bills in the
    ''' portfolio database, then reads those companies' names from the company database, restricted
    ''' to issuer numbers with APPL_CODE 'TPFW'. It returns False and leaves the combo unbound (with
    ''' the gate closed) on error or an empty result.
    ''' </summary>
    Private Function RemplirComboSociete() As Boolean

        Dim DT_ListeSocietesBaseGA As DataTable
        Dim strRequete As String
        Dim intCpt As Integer

        blnActiverEventCboSelectChanged = False

        ' Unbinding while the gate is closed keeps the resulting index change from reloading the
        ' grid.
        cboSociete.DataSource = Nothing

        'Récupération de la liste des sociétés du Portefeuile
        strRequete = "SELECT EFFET.SOC_CODE FROM EFFET INNER JOIN CONTEXTE_FORCAGE ON EFFET.EFF_NUM = CONTEXTE_FORCAGE.EFF_NUM GROUP BY SOC_CODE ORDER BY SOC_CODE;"
        DT_ListeSocietesBaseGA = New DataTable
        DT_ListeSocietesBaseGA = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Reset so that an empty first result leads to the Nothing check below and a False return.
        objTableSocietes = Nothing

        'Si la requête retourne des données
        If DT_ListeSocietesBaseGA IsNot Nothing AndAlso DT_ListeSocietesBaseGA.Rows.Count > 0 Then

            'Récupération de la liste des sociétés qui suivent la procédure du Portefeuille
            strRequete = " SELECT societe.SOC_CODE AS SOC_CODE,  societe.SOC_NOM as SOC_NOM " & _
                                 " FROM domiciliation_societe, no_emetteur, societe " & _
                                 " WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE " & _
                                 " AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE " & _
                                 " AND no_emetteur.APPL_CODE='TPFW' " & _
                                 " AND SOCIETE.SOC_CODE IN ("

            ' Joins the codes with commas, skipping the separator after the last one; codes 3, 5
            ' and 9 give "IN (3, 5, 9)".
            For intCpt = 0 To DT_ListeSocietesBaseGA.Rows.Count - 1
                strRequete &= DT_ListeSocietesBaseGA.Rows(intCpt)("soc_code").ToString

                If intCpt <> DT_ListeSocietesBaseGA.Rows.Count - 1 Then
                    strRequete &= ", "
                End If
            Next

            strRequete &= ") GROUP BY SOCIETE.SOC_CODE, SOCIETE.SOC_NOM ORDER BY societe.SOC_NOM;"

            ' This query goes to the company module's database, unlike the first, which goes to
            ' the portfolio database.
            objTableSocietes = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)


        End If

        'Si la requête de sélection des sociétés a retournée une erreur
        If objTableSocietes Is Nothing Then
            Return False
        End If

        'Si aucune donnée n'est trouvée
        If objTableSocietes.Rows.Count = 0 Then
            Return False
        End If

        ' The DataSource is set before DisplayMember and ValueMember while the gate is still
        ' closed, so selection events raised during binding are ignored.
        cboSociete.DataSource = objTableSocietes
        cboSociete.DisplayMember = "SOC_NOM"
        cboSociete.ValueMember = "SOC_CODE"

        ' The gate opens only after a successful binding; from now on each selection change
        ' reloads the grid.
        blnActiverEventCboSelectChanged = True

        Return True

    End Function

    ''' <summary>
    ''' Sends up to two UPDATE statements. Rows with VALIDER true get the current date and time
    ''' (month/day/year hour:minute) and the current profile name, with its quotes doubled; rows
    ''' with VALIDER false have both columns set to NULL. The EFF_NUM list is taken from column
    ''' position 24 of each row. It returns False as soon as one statement's affected-row count
    ''' differs from its row count, and True when there is nothing to update.
    ''' </summary>
    Private Function ValiderEffets() As Boolean

        Dim Ligne() As DataRow = Nothing
        Dim i As Integer = 0
        Dim strRequete As String
        Dim strCritere As String
        Dim strTri As String

        'obptenir la liste de effets VALIDES
        strCritere = "VALIDER = true"
        strTri = "VALIDER"
        i = 0
        Ligne = Nothing
        ' CurrentRows includes rows whose VALIDER checkbox was edited in the grid.
        Ligne = Me.DataTableOperation.Select(strCritere, strTri, DataViewRowState.CurrentRows)

        'si on a au moin un effet valide
        If Ligne.Length > 0 Then

            'mettre a jour le context forcages avec les elements valides
            strRequete = "UPDATE CONTEXTE_FORCAGE SET CONT_DATE_VALID=#" & Now.Month.ToString & "/" & Now.Day.ToString & "/" & Now.Year.ToString & " " & Now.Hour.ToString & ":" & Now.Minute.ToString & "#, " & "CONT_PROFIL_VALID= '" & Replace(gstrNomUtilisateurProfilEnCours, "'", "''") & "' " & _
                                    "WHERE EFF_NUM IN (" & Ligne(0)(24).ToString
            'rajouter le resre des effets
            If Ligne.Length > 1 Then
                ' The IN list starts with the first row's value; this loop appends ", value" for
                ' each remaining row.
                For i = 1 To Ligne.Length - 1
                    strRequete += ", " & Ligne(i)(24).ToString
                Next
            End If
            'fermer la parenthese
            strRequete += "); "

            'executer la requete
            If (BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) <> Ligne.Length) Then
                ' Success requires exactly one updated row per selected row; on a mismatch, the
                ' clearing update below is not run.
                Return False
            End If

        End If

        'obptenir la liste de effets NON VALIDES
        strCritere = "VALIDER = false"
        Ligne = Nothing
        ' The same sort string is reused; only the filter changes to unchecked rows.
        Ligne = Me.DataTableOperation.Select(strCritere, strTri, DataViewRowState.CurrentRows)

        'si on a au moin un effet non valide
        If Ligne.Length <> 0 Then

            'mettre a jour le context forcages avec les elements non valides
            strRequete = "UPDATE CONTEXTE_FORCAGE SET CONT_DATE_VALID= NULL, CONT_PROFIL_VALID= NULL " & _
                                    "WHERE EFF_NUM IN (" & Ligne(0)(24).ToString
            'rajouter le resre des effets
            If Ligne.Length > 1 Then
                For i = 1 To Ligne.Length - 1
                    strRequete += ", " & Ligne(i)(24).ToString
                Next
            End If
            'fermer la parenthese
            strRequete += "); "

            'executer la requete
            If (BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModulePortefeuille.BDD, True, Nothing, True, -1, Nothing) <> Ligne.Length) Then
                ' Same affected-row check as above, applied to the clearing update.
                Return False
            End If

        End If

        ' Also reached when the table is empty, since both updates are then skipped.
        Return True

    End Function

#End Region

#Region " Handles des contrôles du formulaire"

    Private Sub FormListeForcagesCoface_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Sets the help context for this screen before delegating to the main form's help handler.
        Aide.AideMajParametres(ListeModule.ModulePageDemarrage.ValeurModule, "#GestionDuRisque", "TURBO@RATING")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Loads the companies, selects the first one, then fills the grid; the explicit fill also runs
    ''' when the combo failed, in which case company code -1 is used.
    ''' </summary>
    Private Sub FormListeForcagesCoface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If RemplirComboSociete() Then
            cboSociete.SelectedIndex = 0
        End If

        ' Remplissage du grid des opérations 
        PreremplirDataGrid()

        '   On modifie le texte du boutton Rapport
        Me.btnRapport.Text = "Rapport"
        ' The caption is set in code after translation, so it stays untranslated.
        btnRapport.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)

        ' Afficher le formulaire
        GeneralAfficherForm(Me)

    End Sub

    ''' <summary>
    ''' Only an OK close writes validations; a failed write shows alert 8253 but does not cancel the
    ''' close. The search panel is then refreshed when the portfolio module is active.
    ''' </summary>
    Private Sub FormViualiserRapport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            If Not ValiderEffets() Then
                Alerte1.AlerteAfficherMessage(8253, "", "", "")
            End If

            ' CONTEXTE RECHERCHE
            If gstrModuleSelectionne = ListeModule.ModulePortefeuille.ValeurModule Then
                RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Previews the whole DataTableOperation, not just the focused row.
    ''' </summary>
    Private Sub btnImprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimer.Click
        ' Affichage de l'aperçu avant impression
        ImpressionApercu(False, "EffetsForces", Me.DataTableOperation, Nothing, Nothing)
    End Sub

    Private Sub cboSociete_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSociete.SelectedIndexChanged
        ' Ignored while the combo is being rebound.
        If blnActiverEventCboSelectChanged Then
            PreremplirDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the context menu item and the Rapport button; the report uses the selected row's
    ''' SOC_CODE.
    ''' </summary>
    Private Sub mnuRapportXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRapportXML.Click, btnRapport.Click

        Dim DR_Ligne As DataRow

        DR_Ligne = DataGridRecupererLigneSelectionnee(Me.GridViewOperation)

        FocuserLaGrille()

        'Générer le rapport XML
        GestionDemandeRapportXML(DR_Ligne("SOC_CODE"), Me.GridViewOperation)

    End Sub

    ''' <summary>
    ''' Deletes the selected bill for the combo's company, using -1 when none is selected, and
    ''' reloads the grid only when the deletion reports success.
    ''' </summary>
    Private Sub mnuSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSupprimer.Click

        Dim DR_Ligne As DataRow
        Dim intCodeSociete As Integer

        DR_Ligne = DataGridRecupererLigneSelectionnee(Me.GridViewOperation)

        FocuserLaGrille()

        intCodeSociete = -1

        'Si une société est renseignée, récupérer son code
        If (Not TransformeCStr(cboSociete.SelectedValue, False, True) = vbNullString) Then
            intCodeSociete = CInt(cboSociete.SelectedValue)
        End If

        'Supprimer l'encadrement
        If PortefeuilleSupprimerEffet(intCodeSociete, CInt(DR_Ligne("EFF_NUM"))) Then
            PreremplirDataGrid()
        End If

    End Sub
    
    ''' <summary>
    ''' Gives focus to the grid, optionally moves to a named column, and opens the editor on the
    ''' focused cell.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")

        GridViewOperation.Focus()

        If strNomColonne <> "" Then
            GridViewOperation.FocusedColumn = GridViewOperation.Columns(strNomColonne)
        End If

        GridViewOperation.ShowEditor()

    End Sub

#End Region


    ''' <summary>
    ''' Both focus events redraw the charts, so moving between columns also refreshes them.
    ''' </summary>
    Private Sub GridViewOperation_FocusedColumnChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewOperation.FocusedColumnChanged
        RemplirGraphique()
    End Sub

    Private Sub GridViewOperation_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewOperation.FocusedRowChanged
        RemplirGraphique()
    End Sub

End Class
