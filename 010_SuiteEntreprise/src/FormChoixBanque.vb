Public Class FormChoixBanque

#Region "Déclarations de variables"

    Private blnActiverEventCboLeave As Boolean = False
    Private blnActiverEventCboSelectChanged As Boolean = False

    Private strPaysPreselect As String = Nothing

    Private strDomaineApp As String
    Private lstCodesBICSMR As New List(Of String)

#End Region

#Region "Constructeur"

    Public Sub New(ByVal strDomaineApplication As String, Optional ByVal strPays As String = Nothing)

        InitializeComponent()
        Me.Icon = IconeSuiteEntreprise

        strDomaineApp = strDomaineApplication
        ' An empty string also compares equal to Nothing here, so it gives no preselection.
        If strPays <> Nothing Then
            strPaysPreselect = strPays
        End If

        GeneralRechercherControlATraduire(Me)

    End Sub

#End Region

#Region "Page de chargement"

    ''' <summary>
    ''' Instructions effectuées au chargement de la page
    ''' </summary>
    Private Sub FormChoixBanque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dtb As New DataTable
        ' This keeps SelectedIndexChanged from starting a search while the country list is bound
        ' and reset.
        blnActiverEventCboSelectChanged = False

        dtb.BeginLoadData()

        'controles ajustés en fonction du domaine SCT, SDD, SMR, EUR, INT ou FR
        Select Case strDomaineApp.ToUpper
            ' SCT, SDD and SMR share the same country list. SMR additionally loads the allowed BIC
            ' codes.
            Case "SCT"
                SCTRemplirComboPays(dtb, Me.cboPays, Nothing, False)
            Case "SDD"
                SCTRemplirComboPays(dtb, Me.cboPays, Nothing, False)
            Case "SMR"
                SCTRemplirComboPays(dtb, Me.cboPays, Nothing, False)

                Dim dtbTableCodesBicSMR As DataTable
                Dim drwLigneClt As DataRow

                'Ajout des codes BIC SEPAmail Only
                dtbTableCodesBicSMR = RecupererDonneesBase("SELECT CODE_BIC FROM LISTE_BIC_SEPA " & _
                           "WHERE (SCHEME = '" & Crypter("SMRI") & "' OR SCHEME = '" & Crypter("SMRQ") & "') AND DATE_VALID_TO > " & _
                           FormaterDate(System.DateTime.Now, False), ListeBDD.BPBICSEPA, False, Nothing, -1, Nothing, Nothing)

                ' With no result the list stays empty, so in SMR every bank is then removed from
                ' the grid.
                If Not dtbTableCodesBicSMR Is Nothing Then
                    For Each drwLigneClt In dtbTableCodesBicSMR.Rows
                        ' Codes are decrypted here so they compare equal to the decrypted BQE_BIC
                        ' values in FiltrerCodesBicSMR.
                        lstCodesBICSMR.Add(DeCrypter(TransformeCStr(drwLigneClt("CODE_BIC"), False, True)))
                    Next
                End If

            Case "EUR"
                VirementsEuropeensRemplirComboPays(dtb, Me.cboPays, Nothing, False)
            Case "INT"
                VirementsInternationauxRemplirComboPays(dtb, Me.cboPays, Nothing, Nothing, Nothing, False, Nothing, Nothing)
            Case "FR"

                Dim strQueryPays As String
                Dim dtbPaysSansDPS As DataTable

                blnActiverEventCboSelectChanged = False
                strQueryPays = "SELECT PAYS.DEV_ISO_PAYS, PAYS.DEV_INTITULE_PAYS FROM PAYS WHERE DEV_ISO_PAYS = 'FR' ORDER BY DEV_INTITULE_PAYS;"
                dtb = Nothing
                ' In FR only France is offered.
                dtb = RecupererDonneesBase(strQueryPays, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
                If Not dtb Is Nothing Then
                    'désassociation pour éviter la propagation intra-event
                    Me.cboPays.DataSource = Nothing
                    Me.cboPays.DataSource = dtb
                    Me.cboPays.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
                    Me.cboPays.ValueMember = "DEV_ISO_PAYS".ToUpper
                End If

                dtbPaysSansDPS = New DataTable

        End Select

        If Not dtb Is Nothing Then dtb.EndLoadData()

        ' No country is selected at first, so the grid stays empty until one is chosen.
        Me.cboPays.SelectedIndex = -1
        ' From here on, a country change triggers the search. This includes the preselection just
        ' below.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        If Me.strPaysPreselect <> Nothing Then
            ' With the event enabled, setting the value fires SelectedIndexChanged, which loads
            ' the grid for that country.
            Me.cboPays.SelectedValue = Me.strPaysPreselect
            txtNom.ReadOnlyTexte = False
            txtAdresse.ReadOnlyTexte = False
            btnRechercher.Enabled = True
        End If

        GeneralAfficherForm(Me)

    End Sub

#End Region

#Region "Evènements sur le formulaire"

    Private Sub FormBanque_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Index 2 is BQE_BIC given the column order of the query. The caller reads the BIC
            ' from Tag on OK, and an empty string on Cancel.
            Dim rwBanque As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(Me.GridViewBanque)
            Me.Tag = rwBanque(2)
        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Me.Tag = ""
        End If

        'Écrasement du datatable Banque pour libérer de la mémoire
        Me.DataTableBanque.BeginLoadData()
        ' Rows are cleared only after Tag has been read from the selected row.
        Me.DataTableBanque.Rows.Clear()
        Me.DataTableBanque.EndLoadData()

    End Sub

    ''' <summary>
    ''' Méthode de recherche acceptée par clic sur Rechercher, remplissage de la grille paramétrage
    ''' </summary>
    Private Sub btnRechercher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRechercher.Click
        RemplirDataGridSelect()
    End Sub

    ''' <summary>
    ''' Méthode de recherche acceptée par choix du pays, 
    ''' </summary>
    Private Sub cboPays_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPays.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then
            ' Filters are cleared so a new country shows all of its banks.
            txtNom.ResetText()
            txtAdresse.ResetText()
            RemplirDataGridSelect()
        End If

    End Sub

    Private Sub GridViewBanque_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridViewBanque.DoubleClick
        ' Setting DialogResult closes the dialog. The Closing handler then reads the focused row.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridViewBanque_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewBanque.FocusedRowChanged
        RemplirDetail()
        ' OK starts disabled and is enabled only once a row has focus.
        btnOK.Enabled = Me.GridViewBanque.IsDataRow(e.FocusedRowHandle)
    End Sub

#End Region

#Region "Evènements clavier sur le formulaire"

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter OrElse e.KeyCode = Windows.Forms.Keys.Return Then
            ' Enter moves to the next control instead of confirming the dialog.
            SendKeys.Send("{TAB}")
        End If
        If e.KeyCode <> Windows.Forms.Keys.Enter AndAlso e.KeyCode <> Windows.Forms.Keys.Return Then
            If Me.ActiveControl.GetType.BaseType().Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType.BaseType().Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If
    End Sub

#End Region

#Region "Evènements divers sur le formulaire"

    Private Sub FormBanque_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        AideMajParametres(gstrNoeudSelectionne, "#Liste", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

#Region "Méthodes de remplissage ou traitements"

    ''' <summary>
    ''' Retourne l'identifiant de l'élément sélectionné dans la grille
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecupererIdElementSelectionneGrille1() As Integer
        Dim rwSelect As DataRow
        Dim gvPP As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        rwSelect = DataGrid1.DataGridRecupererLigneSelectionnee(gvPP)
        Return CType(rwSelect(0), Integer)
    End Function

    ''' <summary>
    ''' Remplissage du DataTable Banque en fonction de la selection d'un code Pays
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirDataTableBanqueEnFonctionCodePays()

        'Déclaration & initialisation des variables
        Dim lignees As DataRow = Nothing
        Dim strDeCrypter As String
        Dim strQuery As String = "" & _
            "SELECT ID_BANQUE, " & _
            " BQE_NOM, " & _
            " BQE_BIC, " & _
            " BQE_AD1, " & _
            " BQE_AD2, " & _
            " BQE_AD3 " & _
            " FROM BANQUE " & _
            " WHERE BQE_CODEPAYS = '" & Crypter(CType(cboPays.SelectedValue, String)) & "' " & _
            " ORDER BY BQE_NOM ASC;"

        'Chargement du tableau de banques
        Me.DataTableBanque.BeginLoadData()

        'Vidage du DTB pour remplissage avec la nouvelle sélection
        Me.DataTableBanque.Rows.Clear()

        ' When the query returns a table, the field then points to it, not the one built in the
        ' designer. The grid must therefore be rebound afterwards, which RemplirDataGridSelect
        ' does at the end.
        Dim dtbResultat As DataTable = RecupererDonneesBase(strQuery, ListeBDD.BPBQUEINT, True, Nothing, -1, Nothing, Nothing)

        If dtbResultat Is Nothing Then GoTo sortie
        Me.DataTableBanque = dtbResultat

        'Décryptage des champs retournés par la requête SQL et alimentation du tableau BANQUE
        If Me.DataTableBanque.Rows.Count = 0 Then GoTo sortie

        ' Rows are decrypted in place, so every later step (name/address filter, SEPAmail BIC
        ' check, detail label, Tag on OK) sees plain text.
        For Each lignees In Me.DataTableBanque.Rows
            'Récupération de l'ID_BANQUE
            lignees("ID_BANQUE") = lignees("ID_BANQUE")

            'Décryptage nom banque, code bic, adresses
            strDeCrypter = DeCrypter(CType(lignees("BQE_NOM"), String))
            lignees("BQE_NOM") = strDeCrypter

            strDeCrypter = DeCrypter(CType(lignees("BQE_BIC"), String))
            lignees("BQE_BIC") = strDeCrypter

            strDeCrypter = DeCrypter(CType(lignees("BQE_AD1"), String))
            lignees("BQE_AD1") = strDeCrypter

            strDeCrypter = DeCrypter(CType(lignees("BQE_AD2"), String))
            lignees("BQE_AD2") = strDeCrypter

            strDeCrypter = DeCrypter(CType(lignees("BQE_AD3"), String))
            lignees("BQE_AD3") = strDeCrypter

        Next
sortie:
        'Chargement du tableau de banques
        Me.DataTableBanque.EndLoadData()

    End Sub

    ''' <summary>
    ''' Filtrage du DataTable Banque en fonction de la selection d'un nom de banque et d'une premiere adresse
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FiltrerDataTableBanqueExistanteEnFonctionBqueNomBqueAd1()

        'Déclaration et initialisation des variables
        Dim ligneeSelect As DataRow = Nothing
        Dim myDataTable As DataTable
        Dim myRows() As DataRow

        Dim strCritereDeSelection As String = ""
        Dim strSort As String
        Dim i As Integer

        ' With no rows, or with both fields empty, the table is kept as loaded.
        If Me.DataTableBanque.Rows.Count = 0 Then Exit Sub

        If txtNom.Text = "" AndAlso txtAdresse.Text = "" Then
            Exit Sub
        End If

        'Échappement des apostrophes saisies pour l'expression de filtre
        Dim strNomFiltre As String = txtNom.Text.Replace("'", "''")
        Dim strAdresseFiltre As String = txtAdresse.Text.Replace("'", "''")

        'Agrégation des filtres saisis par l'utilisateur
        If txtNom.Text <> "" AndAlso txtAdresse.Text <> "" Then
            ' The name must match, and any one of the three address lines may match. For example,
            ' name CREDIT and address PARIS keeps a bank whose BQE_AD2 contains PARIS.
            strCritereDeSelection = "BQE_NOM Like '%" & strNomFiltre & "%' AND (BQE_AD1 Like '%" & strAdresseFiltre & "%' or BQE_AD2 Like '%" & strAdresseFiltre & "%' or BQE_AD3 Like '%" & strAdresseFiltre & "%')"
        ElseIf txtNom.Text <> "" AndAlso txtAdresse.Text = "" Then
            strCritereDeSelection = "BQE_NOM Like '%" & strNomFiltre & "%'"
        ElseIf txtNom.Text = "" AndAlso txtAdresse.Text <> "" Then
            strCritereDeSelection = "BQE_AD1 Like '%" & strAdresseFiltre & "*' or BQE_AD2 Like '%" & strAdresseFiltre & "%' or BQE_AD3 Like '%" & strAdresseFiltre & "%'"
        End If

        strSort = "BQE_AD3, BQE_NOM"
        ' Select runs on a copy because the returned rows belong to the table being queried.
        ' Clearing DataTableBanque right after would otherwise leave them unreadable.
        myDataTable = Me.DataTableBanque.Copy()
        myRows = myDataTable.Select(strCritereDeSelection, strSort, DataViewRowState.CurrentRows)

        i = 0
        Me.DataTableBanque.BeginLoadData()

        'Vidage du DTB pour remplissage avec la nouvelle sélection
        Me.DataTableBanque.Rows.Clear()

        For i = 0 To myRows.Length - 1
            ligneeSelect = Me.DataTableBanque.NewRow

            ligneeSelect("ID_BANQUE") = myRows(i)("ID_BANQUE")
            ligneeSelect("BQE_NOM") = myRows(i)("BQE_NOM")
            ligneeSelect("BQE_BIC") = myRows(i)("BQE_BIC")
            ligneeSelect("BQE_AD1") = myRows(i)("BQE_AD1")
            ligneeSelect("BQE_AD2") = myRows(i)("BQE_AD2")
            ligneeSelect("BQE_AD3") = myRows(i)("BQE_AD3")

            Me.DataTableBanque.Rows.Add(ligneeSelect)
        Next i

        Me.DataTableBanque.EndLoadData()

        'Écrasement du datatable Banque pour libérer de la mémoire
        myDataTable.BeginLoadData()
        myDataTable.Rows.Clear()
        myDataTable.EndLoadData()

    End Sub

    ''' <summary>
    ''' Remplissage de la grille Banques par choix ou 
    ''' </summary>
    Private Sub RemplirDataGridSelect()

        lblBQE_AD1.ResetText()

        ' The form repaints before the blocking query and the wait cursor.
        Application.DoEvents()
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor

        If (Me.cboPays.SelectedIndex = -1) Then
            AlerteAfficherMessage(5542, "", "", "")
            SelectionnerLigneOuCellule(0)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Cas 1 : Pas de filtre de recherche saisie par l'utilisateur
        'Retour : Remplissage du tableau de banques sans filtre
        If txtNom.Text = "" And txtAdresse.Text = "" Then

            ' Both branches reload from the database first. Each search therefore filters the
            ' whole country list, not the previous result.
            RemplirDataTableBanqueEnFonctionCodePays()

        Else
            'Cas 2 : Filtres de recherche saisis par l'utilisateur
            'Appel de la fonction qui monte le tableau des banques

            'Remplissage du tableau de banques
            RemplirDataTableBanqueEnFonctionCodePays()

            'Suppression des éléments retournés non-correspondants à la saisie
            FiltrerDataTableBanqueExistanteEnFonctionBqueNomBqueAd1()
        End If

        ' This runs after decryption and after the name/address filter, comparing plain BIC
        ' strings exactly against the list loaded at form load.
        If strDomaineApp = "SMR" Then
            FiltrerCodesBicSMR()
        End If

        ' Name ascending is applied only when the user has not sorted by name or BIC, so a user's
        ' sort survives later searches.
        If Me.GridViewBanque.Columns("BQE_NOM").SortOrder = DevExpress.Data.ColumnSortOrder.None And _
           Me.GridViewBanque.Columns("BQE_BIC").SortOrder = DevExpress.Data.ColumnSortOrder.None Then
            Me.GridViewBanque.Columns("BQE_NOM").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End If

        txtNom.ReadOnlyTexte = False
        txtAdresse.ReadOnlyTexte = False
        btnRechercher.Enabled = True
        ' Rebinding is required because the fill and filter steps may have replaced the
        ' DataTableBanque instance.
        Me.GridControlBanque.DataSource = Me.DataTableBanque
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Suppression des codes BIC qui ne sont pas autorisés pour le SEPA Mail
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FiltrerCodesBicSMR()

        Dim dtnBanquesFiltrees As DataTable
        Dim drwBanque As DataRow
        Dim strCodeBic As String

        Try
            dtnBanquesFiltrees = Me.DataTableBanque.Clone()

            For Each drwBanque In Me.DataTableBanque.Rows
                strCodeBic = TransformeCStr(drwBanque("BQE_BIC"), False, True)

                If Me.lstCodesBICSMR.Contains(strCodeBic) Then
                    dtnBanquesFiltrees.ImportRow(drwBanque)
                End If
            Next

            ' The field is replaced by the filtered copy. If an exception occurs, the unfiltered
            ' table stays in place and the error is only logged.
            Me.DataTableBanque = dtnBanquesFiltrees.Copy()
        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du filtrage des codes BIC SEPAmail : " & ex.Message & ex.StackTrace)
        End Try

    End Sub

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        ' With no selected row, OK stays disabled so Closing never reads a missing row.
        If Me.GridViewBanque.SelectedRowsCount = 0 Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
            Me.GridViewBanque.FocusedRowHandle = intRowHandleGVPP
            If strNomColumnPP <> "" Then
                Me.GridViewBanque.SelectCell(intRowHandleGVPP, Me.GridViewBanque.Columns(strNomColumnPP))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Affichage du détail d'une banque fléchée sur la grille
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirDetail()

        lblBQE_AD1.ResetText()

        ' With no rows, the detail label stays empty.
        If Me.DataTableBanque.Rows.Count > 0 Then
            lblBQE_AD1.Text = TransformeCStr(Me.GridViewBanque.GetFocusedRowCellValue(Me.GridViewBanque.Columns("BQE_AD1")), False, True) & ControlChars.NewLine & _
                TransformeCStr(Me.GridViewBanque.GetFocusedRowCellValue(Me.GridViewBanque.Columns("BQE_AD2")), False, True) & ControlChars.NewLine & _
                TransformeCStr(Me.GridViewBanque.GetFocusedRowCellValue(Me.GridViewBanque.Columns("BQE_AD3")), False, True)
        End If

    End Sub

#End Region

End Class
