' Fills the filter controls of the treasury table search panels: bank account, currency, period
' and account group, plus the company list of the detailed panel. Each list method builds a SQL
' query from the values already chosen in the upstream combos, loads the rows through
' BaseDeDonnees.RecupererDonneesBase and copies them into a two-column DataTable. It then adds a
' sentinel row whose value is -1 (or "-1") to mean no filter, and rebinds the combo only when its
' content changed or a refresh is forced. When gblnRestreindreSociete is set, the queries also
' read gstrListeComptes, and the chosen account and period are read from or written to
' strSelectionTabTreso, intCompteSelectionReleve and strPeriodeReleve. The account list needs a
' selected value in the company combo, and the currency list needs one in the account combo, so
' they must run in that order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.security
Imports System.Data.SqlClient
Imports TurboDLL
Partial Module Recherche

    '' Fiche 683 - Affichage nom de société dans détail tableau de trésorerie
    '' Fin Fiche 683

    Private Sub MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE( _
        Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        ' Lists the accounts (DOS_INTITULE, DOS_CODE) that have a no_emetteur row with APPL_CODE
        ' 'TRVW', filtered by the company and bank combos, and puts "-- TOUS --" with code -1 on
        ' top.
        Dim dtrDonnees As DataRow
        Dim dtrNouveauDonnees As DataRow
        Dim dcoDonnees As DataColumn
        Dim dtbSociete As New DataTable
        Dim dtbDonnees As New DataTable
        Dim dtvDonnees As DataView
        Dim strRequete As String
        Dim intCpt1 As Integer
        Dim intCodeSelectionner As Integer
        Dim blnReconstruire As Boolean

        ' Stays empty unless restriction applies; when set it ends with "AND " so it fits between
        ' the join clause and the APPL_CODE test in every query below.
        Dim strCritereRestriction As String = ""

        'Init
        If cboselectionReleveTabTresoSociete Is Nothing Then Exit Sub
        ' Only the company combo is tested here, so the method does nothing while that combo has
        ' no selected value yet (for example before it is bound).
        If cboselectionReleveTabTresoSociete.SelectedValue Is Nothing Then Exit Sub

        blnReconstruire = False

        'Sélection des codes sociétés
        intCpt1 = 0
        dcoDonnees = New DataColumn

        '48 - Restriction sur société
        If gblnRestreindreSociete Then strCritereRestriction = " Domiciliation_Societe.DOS_CODE IN (" + gstrListeComptes + ") AND "

        ' Chooses one of four queries by whether a company (-1 means all) and a bank (string "-1"
        ' means all) are chosen; for example company 12 with bank "-1" takes the third branch,
        ' WHERE SOC_CODE=12.
        If cboselectionReleveTabTresoSociete.SelectedValue <> -1 AndAlso _
            CStr(cboselectionReleveTabTresoBanque.SelectedValue) <> "-1" Then
            ' Matches DOS_BANQUE against the bank combo's displayed text, with single quotes
            ' doubled so a bank name containing an apostrophe stays one SQL literal.
            strRequete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, " & _
                "Domiciliation_Societe.DOS_CODE, " & _
                "Domiciliation_Societe.DOS_AGENCE " & _
                "FROM DOMICILIATION_SOCIETE, no_emetteur " & _
                "WHERE Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoSociete.SelectedValue).ToString & " " & _
                "AND Domiciliation_Societe.DOS_BANQUE='" & Replace(cboselectionReleveTabTresoBanque.Text, "'", "''") & "' " & _
                "AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY DOS_INTITULE;"
        ElseIf CStr(cboselectionReleveTabTresoBanque.SelectedValue) <> "-1" AndAlso _
            cboselectionReleveTabTresoSociete.SelectedValue = -1 Then
            strRequete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur " & _
                "WHERE Domiciliation_Societe.DOS_BANQUE='" & Replace(CStr(cboselectionReleveTabTresoBanque.SelectedValue), "'", "''") & "' AND " & _
                "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY DOS_INTITULE;"
        ElseIf CStr(cboselectionReleveTabTresoBanque.SelectedValue) = "-1" AndAlso _
            cboselectionReleveTabTresoSociete.SelectedValue <> -1 Then
            strRequete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur " & _
                "WHERE Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoSociete.SelectedValue).ToString & " AND " & _
                "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY DOS_INTITULE;"
        Else
            ' No company or bank filter: every account linked in no_emetteur for 'TRVW', narrowed
            ' only by the restriction list.
            strRequete = "SELECT Domiciliation_Societe.DOS_INTITULE AS DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE FROM DOMICILIATION_SOCIETE,no_emetteur " & _
                "WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY DOS_INTITULE;"

        End If

        dtbSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        intCpt1 = 0
        ' Builds exactly two columns, DOS_INTITULE as String and DOS_CODE as Int32; the DOS_AGENCE
        ' column returned by the query is not copied.
        Do
            dcoDonnees = New DataColumn
            Select Case intCpt1
                Case 0
                    dcoDonnees.DataType = Type.GetType("System.String")
                    dcoDonnees.ColumnName = "DOS_INTITULE"
                Case 1
                    dcoDonnees.DataType = Type.GetType("System.Int32")
                    dcoDonnees.ColumnName = "DOS_CODE"
            End Select
            dtbDonnees.Columns.Add(dcoDonnees)
            intCpt1 = intCpt1 + 1
        Loop While intCpt1 <= 1
        For Each dtrDonnees In dtbSociete.Rows
            dtrNouveauDonnees = dtbDonnees.NewRow
            dtrNouveauDonnees("DOS_INTITULE") = dtrDonnees("DOS_INTITULE")
            dtrNouveauDonnees("DOS_CODE") = dtrDonnees("DOS_CODE")

            dtbDonnees.Rows.Add(dtrNouveauDonnees)
        Next

        ' The sentinel is inserted at index 0 so it is always the first item, whatever the
        ' alphabetical order of the query rows.
        dtrDonnees = dtbDonnees.NewRow
        dtrDonnees("DOS_INTITULE") = "-- TOUS --"
        dtrDonnees("DOS_CODE") = -1
        dtbDonnees.Rows.InsertAt(dtrDonnees, 0)
        dtvDonnees = New DataView(dtbDonnees)
        ' Find needs a sort key, so sorting on DOS_CODE lets the checks below look rows up by
        ' account code.
        dtvDonnees.Sort = "DOS_CODE ASC"

        If Not blnForcerRafraichissementPanel Then

            ' Reuse test: if the combo already holds as many items as the new table, each current
            ' code (Item(1)) is looked up in the new view, and one missing code forces a rebuild;
            ' equal counts with every code found leave the binding and selection untouched.
            If cboselectionReleveTabTresoCompteBancaire.Items.Count > 0 And cboselectionReleveTabTresoCompteBancaire.Items.Count = dtvDonnees.Table.Rows.Count Then

                'déjà rempli : vérifie si nouveau contenu
                For Each dtvRow As DataRowView In cboselectionReleveTabTresoCompteBancaire.Items
                    If dtvDonnees.Find(dtvRow.Item(1)) = -1 Then
                        blnReconstruire = True
                        Exit For
                    End If
                Next
            Else
                blnReconstruire = True
            End If
        Else
            'Force reconstruction combo
            blnReconstruire = True
        End If

        If blnReconstruire Then
            If blnForcerRafraichissementPanel Then
                intCodeSelectionner = 0
            Else
                ' Find returns a position in the code-sorted view, which IndexOf turns into the
                ' row index in dtbDonnees, the order the combo shows. Example: table [-1, 40, 7]
                ' sorts to [-1, 7, 40]; previous value 7 gives view 1, then table index 2.
                intCodeSelectionner = CInt(dtvDonnees.Find(cboselectionReleveTabTresoCompteBancaire.SelectedValue))
                If intCodeSelectionner <> -1 Then intCodeSelectionner = dtbDonnees.Rows.IndexOf(dtvDonnees(intCodeSelectionner).Row)
            End If
            ' ValueMember and DisplayMember are set before DataSource so the new binding uses them
            ' at once.
            cboselectionReleveTabTresoCompteBancaire.ValueMember = "DOS_CODE"
            cboselectionReleveTabTresoCompteBancaire.DisplayMember = "DOS_INTITULE"
            cboselectionReleveTabTresoCompteBancaire.DataSource = dtbDonnees
            ' The previous selection is restored only when blnDropDownCombo is True and it was
            ' found; otherwise the first item, "-- TOUS --", is selected.
            If blnDropDownCombo And cboselectionReleveTabTresoCompteBancaire.Items.Count > 0 Then
                If intCodeSelectionner <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionReleveTabTresoCompteBancaire.SelectedIndex = intCodeSelectionner
                Else
                    cboselectionReleveTabTresoCompteBancaire.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveTabTresoCompteBancaire.Items.Count > 0 Then
                '' Fin Fiche 5074
                cboselectionReleveTabTresoCompteBancaire.SelectedIndex = 0
            End If
        End If

        ' Mise à jour des variables pour archivage des données du Tableau de Trésorerie
        If CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue) <> -1 Then
            ' Stored only for a real account, so choosing "-- TOUS --" leaves
            ' intCompteSelectionReleve and strSelectionTabTreso(2) with their earlier values; the
            ' second keeps the code as a string.
            intCompteSelectionReleve = CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue)
            strSelectionTabTreso(2) = CStr(cboselectionReleveTabTresoCompteBancaire.SelectedValue)
        End If
    End Sub

    Public Sub MAJcboDeviseREL_TABLEAU_DE_TRESORERIE( _
        Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        ' Lists the distinct DOS_DEVISE values of the accounts matching the current filters,
        ' adding "Multi Devise" with value -1 when several are found.
        Dim dtrDonnees As DataRow
        Dim dtrNouveauDonnees As DataRow
        Dim dcoDonnees As DataColumn
        Dim dtbSociete As New DataTable
        Dim dtbDonnees As New DataTable
        Dim dtvDonnees As DataView
        Dim strRequete As String
        Dim intCpt1 As Integer
        Dim intCodeSelectionner As Integer
        Dim blnReconstruire As Boolean

        '48 - Restriction sur société
        Dim strCritereRestriction As String = ""

        'Init
        If cboselectionReleveTabTresoCompteBancaire Is Nothing Then Exit Sub
        ' Depends on the account combo being bound, so
        ' MAJcboCompteBancaireREL_TABLEAU_DE_TRESORERIE has to run first.
        If cboselectionReleveTabTresoCompteBancaire.SelectedValue Is Nothing Then Exit Sub

        blnReconstruire = False

        'Sélection des codes sociétés
        intCpt1 = 0
        dcoDonnees = New DataColumn

        ' 48 - Restriction par société 
        If gblnRestreindreSociete Then strCritereRestriction = " Domiciliation_Societe.DOS_CODE IN (" + gstrListeComptes + ") AND "

        ' A chosen account outranks the other filters. A company chosen without a bank matches
        ' neither of the next two branches and falls to the unfiltered query.
        If cboselectionReleveTabTresoCompteBancaire.SelectedValue <> -1 Then
            strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_DEVISE " & _
                "FROM domiciliation_societe, no_emetteur " & _
                "WHERE domiciliation_societe.DOS_CODE=" & CInt(cboselectionReleveTabTresoCompteBancaire.SelectedValue).ToString & " " & _
                "AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY domiciliation_societe.DOS_DEVISE ;"
        ElseIf cboselectionReleveTabTresoSociete.SelectedValue <> -1 AndAlso _
            CStr(cboselectionReleveTabTresoBanque.SelectedValue) <> "-1" Then
            strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_DEVISE FROM domiciliation_societe, no_emetteur " & _
                "WHERE Domiciliation_Societe.SOC_CODE=" & CInt(cboselectionReleveTabTresoSociete.SelectedValue).ToString & " " & _
                 "AND Domiciliation_Societe.DOS_BANQUE='" & Replace(cboselectionReleveTabTresoBanque.Text, "'", "''") & "' " & _
                "AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY domiciliation_societe.DOS_DEVISE ;"
        ElseIf CStr(cboselectionReleveTabTresoBanque.SelectedValue) <> "-1" Then
            strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_DEVISE FROM domiciliation_societe, no_emetteur " & _
                "WHERE Domiciliation_Societe.DOS_BANQUE='" & Replace(CStr(cboselectionReleveTabTresoBanque.SelectedValue), "'", "''") & "'" & _
                " AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY domiciliation_societe.DOS_DEVISE ;"
        Else
            strRequete = "SELECT DISTINCT Domiciliation_Societe.DOS_DEVISE " & _
                "FROM domiciliation_societe, no_emetteur " & _
                "WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & strCritereRestriction & "no_emetteur.APPL_CODE='TRVW' " & _
                "ORDER BY domiciliation_societe.DOS_DEVISE ;"
        End If

        dtbSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        intCpt1 = 0
        ' Both columns are strings: DOS_DEVISE is shown, and DOS_DEVISE_BIS is the value, so the
        ' sentinel can display "Multi Devise" while its value is -1, stored as "-1".
        Do
            dcoDonnees = New DataColumn
            Select Case intCpt1
                Case 0
                    dcoDonnees.DataType = Type.GetType("System.String")
                    dcoDonnees.ColumnName = "DOS_DEVISE"
                Case 1
                    dcoDonnees.DataType = Type.GetType("System.String")
                    dcoDonnees.ColumnName = "DOS_DEVISE_BIS"
            End Select
            dtbDonnees.Columns.Add(dcoDonnees)
            intCpt1 = intCpt1 + 1
        Loop While intCpt1 <= 1
        For Each dtrDonnees In dtbSociete.Rows
            ' Null and empty currencies are skipped. The combo's Tag receives the first currency
            ' kept; when none is kept, Tag keeps whatever it held before.
            If Not dtrDonnees("DOS_DEVISE") Is System.DBNull.Value AndAlso dtrDonnees("DOS_DEVISE") <> "" Then
                dtrNouveauDonnees = dtbDonnees.NewRow
                dtrNouveauDonnees("DOS_DEVISE") = dtrDonnees("DOS_DEVISE")
                dtrNouveauDonnees("DOS_DEVISE_BIS") = dtrDonnees("DOS_DEVISE")
                dtbDonnees.Rows.Add(dtrNouveauDonnees)
                If dtbDonnees.Rows.Count = 1 Then
                    cboselectionReleveTabTresoDevise.Tag = dtrDonnees("DOS_DEVISE")
                End If
            End If
        Next

        ' Tests the raw query rows, skipped ones included. Example: EUR plus one null row gives a
        ' count of 2, so "Multi Devise" is added above the single EUR item.
        If dtbSociete IsNot Nothing AndAlso dtbSociete.Rows.Count > 1 Then
            dtrDonnees = dtbDonnees.NewRow
            dtrDonnees("DOS_DEVISE") = "Multi Devise"
            dtrDonnees("DOS_DEVISE_BIS") = -1
            dtbDonnees.Rows.InsertAt(dtrDonnees, 0)
        End If


        dtvDonnees = New DataView(dtbDonnees)
        ' The sort key is the displayed code; for ordinary rows both columns hold the same code,
        ' so looking up the selected value finds the same row.
        dtvDonnees.Sort = "DOS_DEVISE ASC"

        If Not blnForcerRafraichissementPanel Then
            ' Same reuse test as the account combo, comparing each item's displayed currency
            ' (Item(0)) with the new view.
            If cboselectionReleveTabTresoDevise.Items.Count > 0 And cboselectionReleveTabTresoDevise.Items.Count = dtvDonnees.Table.Rows.Count Then
                'déjà rempli : vérifie si nouveau contenu
                For Each dtvRow As DataRowView In cboselectionReleveTabTresoDevise.Items
                    If dtvDonnees.Find(dtvRow.Item(0)) = -1 Then
                        blnReconstruire = True
                        Exit For
                    End If
                Next
            Else
                blnReconstruire = True
            End If
        Else
            blnReconstruire = True
        End If

        If blnReconstruire Then
            If blnForcerRafraichissementPanel Then
                intCodeSelectionner = 0
            Else
                intCodeSelectionner = CInt(dtvDonnees.Find(cboselectionReleveTabTresoDevise.SelectedValue))
                If intCodeSelectionner <> -1 Then intCodeSelectionner = dtbDonnees.Rows.IndexOf(dtvDonnees(intCodeSelectionner).Row)
            End If
            ' Binding the value to DOS_DEVISE_BIS makes SelectedValue "-1" for the sentinel and
            ' the currency code for the other rows.
            cboselectionReleveTabTresoDevise.ValueMember = "DOS_DEVISE_BIS"
            cboselectionReleveTabTresoDevise.DisplayMember = "DOS_DEVISE"
            cboselectionReleveTabTresoDevise.DataSource = dtbDonnees
            If blnDropDownCombo And cboselectionReleveTabTresoDevise.Items.Count > 0 Then
                If intCodeSelectionner <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionReleveTabTresoDevise.SelectedIndex = intCodeSelectionner
                Else
                    cboselectionReleveTabTresoDevise.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveTabTresoDevise.Items.Count > 0 Then
                '' Fin Fiche 5074
                cboselectionReleveTabTresoDevise.SelectedIndex = 0
            End If
        End If
    End Sub

    Public Sub MAJcboPeriodeREL_TABLEAU_DE_TRESORERIE()
        ' The fixed list of periods is added only once, when the combo is empty, so repeated calls
        ' do not duplicate items.
        Dim strTempo As String

        If cboselectionReleveTabTresoPeriode.Items.Count = 0 Then
            cboselectionReleveTabTresoPeriode.Items.AddRange(New Object() {"Jour", "Semaine", "2 semaines", "Mois", "Trimestre"})
        End If
        
        If cboselectionReleveTabTresoPeriode.Text = "" Then
            ' With no text selected, the default comes from the RELEVE/COMBOPERIODE entry, or
            ' "Jour" if absent. FindString matches by prefix and returns -1 when nothing matches,
            ' which leaves no selection; a non-empty strPeriodeReleve is applied afterwards and
            ' overrides it.
            strTempo = GBPEuroIni.LireINI("RELEVE", "COMBOPERIODE", "Jour")
            cboselectionReleveTabTresoPeriode.SelectedIndex = cboselectionReleveTabTresoPeriode.FindString(strTempo)
        End If

        ' mise à jour de la période pour archivage des données (Fiche 354)
        If strPeriodeReleve <> "" Then cboselectionReleveTabTresoPeriode.SelectedIndex = cboselectionReleveTabTresoPeriode.FindString(strPeriodeReleve)
    End Sub

    Public Sub MAJlueGroupeCompteREL_TABLEAU_DE_TRESORERIE()

        ' Binds the balancing groups to the lookup with "-- AUCUN --" (ID -1) added, shows the
        ' lookup only when real groups exist, and keeps the current EditValue when it is still
        ' listed.
        Dim dt As DataTable
        Dim dr As DataRow
        Dim dv As DataView
        Dim idx As Integer

        ' SELECT * must return at least the ID and GROUP_NAME columns used below.
        dt = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE ORDER BY GROUP_NAME ASC", AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        dr = dt.NewRow
        dr("ID") = -1
        dr("GROUP_NAME") = "-- AUCUN --"
        dt.Rows.InsertAt(dr, 0)

        dv = New DataView(dt)
        dv.Sort = "ID ASC"

        lueselectionReleveTabTresoGroupeCompte.Properties.DataSource = dv

        ' More than one row means at least one real group besides the sentinel.
        If dv.Count > 1 Then

            lciselectionReleveTabTresoGroupeCompte.ContentVisible = True

            ' Find works on the ID sort; an EditValue not found in the new list is replaced by the
            ' first row of the ID-sorted view.
            idx = dv.Find(lueselectionReleveTabTresoGroupeCompte.EditValue)
            If idx = -1 Then
                lueselectionReleveTabTresoGroupeCompte.EditValue = dv.Item(0).Item("ID")
            Else
                lueselectionReleveTabTresoGroupeCompte.EditValue = dv.Item(idx).Item("ID")
            End If

        Else

            ' With no group to choose, the company, bank and account combos are set Enabled so
            ' filtering by those stays available.
            cboselectionReleveTabTresoSociete.Enabled = True
            cboselectionReleveTabTresoBanque.Enabled = True
            cboselectionReleveTabTresoCompteBancaire.Enabled = True

            lciselectionReleveTabTresoGroupeCompte.ContentVisible = False

        End If

        lueselectionReleveTabTresoGroupeCompte.Properties.DisplayMember = "GROUP_NAME"
        lueselectionReleveTabTresoGroupeCompte.Properties.ValueMember = "ID"

    End Sub

    Private Sub RechercheMAJPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE( _
                                                    Optional ByVal blnDropDownCombo As Boolean = False, _
                                                    Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        ' A forced refresh first resets the search through RechercheInitRecherche. The updaters
        ' then run in order company, bank, account, period, date, group, and each combo call
        ' receives False for blnDropDownCombo whatever was passed in.
        If blnForcerRafraichissementPanel Then RechercheInitRecherche()

        MAJcboselectionReleveTabTresoDetailleSociete(False, blnForcerRafraichissementPanel)
        MAJcboselectionReleveTabTresoDetailleBanque(False, blnForcerRafraichissementPanel)
        MAJcboselectionReleveTabTresoDetailleCompteBancaire(False, blnForcerRafraichissementPanel)
        MAJcboPeriodeREL_TABLEAU_DE_TRESORERIE_DETAILLE()
        MAJDateSelectionnee()
        MAJlueGroupeCompteREL_TABLEAU_DE_TRESORERIE_DETAILLE()

    End Sub

    Private Sub MAJcboselectionReleveTabTresoDetailleSociete( _
        Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)


        ' Lists the companies having at least one account linked in no_emetteur for 'TRVW', with
        ' "-- TOUTES --" (-1) on top. When arriving from another node, it then preselects the
        ' company passed from there.
        Dim dtrDonnees As DataRow
        Dim dtrNouveauDonnees As DataRow
        Dim dcoDonnees As DataColumn
        Dim dtbSociete As New DataTable
        Dim dtbDonnees As New DataTable
        Dim dtvDonnees As DataView
        Dim strRequete As String
        Dim intCpt1 As Integer
        Dim intCodeSelectionner As Integer
        Dim blnReconstruire As Boolean

        ' 48 - Restriction par société
        Dim strCritereRestriction As String = ""

        blnReconstruire = False

        'Sélection des codes sociétés
        intCpt1 = 0
        dcoDonnees = New DataColumn

        ' 48 - Restriction par société
        If gblnRestreindreSociete Then strCritereRestriction = " Domiciliation_Societe.DOS_CODE IN (" + gstrListeComptes + ") AND "

        ' DISTINCT is needed because the join yields one row per account, so a company with three
        ' accounts would otherwise appear three times.
        strRequete = "SELECT DISTINCT societe.SOC_NOM, domiciliation_societe.SOC_CODE " & _
            "FROM domiciliation_societe, no_emetteur, societe " & _
            "WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strCritereRestriction & "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' " & _
            "ORDER BY societe.SOC_NOM;"
        dtbSociete = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        intCpt1 = 0
        Do
            dcoDonnees = New DataColumn
            Select Case intCpt1
                Case 0
                    dcoDonnees.DataType = Type.GetType("System.String")
                    dcoDonnees.ColumnName = "SOC_NOM"
                Case 1
                    dcoDonnees.DataType = Type.GetType("System.Int32")
                    dcoDonnees.ColumnName = "SOC_CODE"
            End Select
            dtbDonnees.Columns.Add(dcoDonnees)
            intCpt1 = intCpt1 + 1
        Loop While intCpt1 <= 1
        ' Copies by position, following the SELECT order: column 0 is SOC_NOM and column 1 is
        ' SOC_CODE.
        For Each dtrDonnees In dtbSociete.Rows
            dtrNouveauDonnees = dtbDonnees.NewRow
            dtrNouveauDonnees("SOC_NOM") = dtrDonnees(0)
            dtrNouveauDonnees("SOC_CODE") = dtrDonnees(1)
            dtbDonnees.Rows.Add(dtrNouveauDonnees)
        Next

        dtrDonnees = dtbDonnees.NewRow
        dtrDonnees(0) = "-- TOUTES --"
        dtrDonnees(1) = -1
        dtbDonnees.Rows.InsertAt(dtrDonnees, 0)

        dtvDonnees = New DataView(dtbDonnees)
        ' Sorted by name for the reuse test, which compares each item's name (Item(0)); the
        ' rebuild step re-sorts on SOC_CODE to look up the selected value by code.
        dtvDonnees.Sort = "SOC_NOM ASC"

        If Not blnForcerRafraichissementPanel Then

            If cboselectionReleveTabTresoDetailleSociete.Items.Count > 0 And cboselectionReleveTabTresoDetailleSociete.Items.Count = dtvDonnees.Table.Rows.Count Then

                'déjà rempli : vérifie si nouveau contenu
                For Each dtvRow As DataRowView In cboselectionReleveTabTresoDetailleSociete.Items
                    ' A company whose name is missing from the new list forces the combo to be
                    ' rebuilt.
                    If dtvDonnees.Find(dtvRow.Item(0)) = -1 Then
                        blnReconstruire = True
                        Exit For
                    End If
                Next
            Else
                blnReconstruire = True
            End If
        Else
            blnReconstruire = True
        End If

        If blnReconstruire Then
            If blnForcerRafraichissementPanel Then
                intCodeSelectionner = 0
            Else
                dtvDonnees.Sort = "SOC_CODE ASC"
                intCodeSelectionner = CInt(dtvDonnees.Find(cboselectionReleveTabTresoDetailleSociete.SelectedValue))
                If intCodeSelectionner <> -1 Then intCodeSelectionner = dtbDonnees.Rows.IndexOf(dtvDonnees(intCodeSelectionner).Row)
            End If
            ' Unlike the other combos, DataSource is assigned here before ValueMember and
            ' DisplayMember.
            cboselectionReleveTabTresoDetailleSociete.DataSource = dtbDonnees
            cboselectionReleveTabTresoDetailleSociete.ValueMember = "SOC_CODE"
            cboselectionReleveTabTresoDetailleSociete.DisplayMember = "SOC_NOM"

            If blnDropDownCombo And cboselectionReleveTabTresoDetailleSociete.Items.Count > 0 Then
                If intCodeSelectionner <> -1 And Not blnForcerRafraichissementPanel Then
                    cboselectionReleveTabTresoDetailleSociete.SelectedIndex = intCodeSelectionner
                Else
                    cboselectionReleveTabTresoDetailleSociete.SelectedIndex = 0
                End If
            ElseIf cboselectionReleveTabTresoDetailleSociete.Items.Count > 0 Then
                '' Fin Fiche 5074
                cboselectionReleveTabTresoDetailleSociete.SelectedIndex = 0
            End If
        End If

        '' Fiche 683 - Sélection le nom de société
        '' créant un relevé sur une société particulière,
        '' lors que l'écran détail s'affiche, on sélectionne le code société
        If gstrAncienNoeudSelectionne <> gstrNoeudSelectionne Then
            ' Runs only when the previous node differs from the current one. The re-sort is needed
            ' because, without a rebuild or with a forced one, the view is still sorted on
            ' SOC_NOM.
            dtvDonnees.Sort = "SOC_CODE ASC"
            Dim intIndexSociete As Integer

            ' Coming from the treasury table node, the company comes from strSelectionTabTreso(0)
            ' unless mblnDetailTabTresoDemande is set; in that case, and from any other node,
            ' gintSocieteSelectionne is used.
            Select Case gstrAncienNoeudSelectionne
                Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE

                    If Not mblnDetailTabTresoDemande Then
                        intIndexSociete = dtvDonnees.Find(strSelectionTabTreso(0))
                    Else
                        intIndexSociete = dtvDonnees.Find(gintSocieteSelectionne)
                    End If

                Case Else
                    intIndexSociete = dtvDonnees.Find(gintSocieteSelectionne)
            End Select

            ' The combo's item order differs from the code-sorted view, so the matching item is
            ' found by comparing SOC_CODE as strings rather than by index; when the code is not
            ' found, the selection is left as it is.
            If intIndexSociete <> -1 Then
                Dim objLigne As Object
                For Each objLigne In cboselectionReleveTabTresoDetailleSociete.Items
                    If CType(objLigne, DataRowView).Item("SOC_CODE").ToString = dtvDonnees.Item(intIndexSociete).Item("SOC_CODE").ToString Then
                        cboselectionReleveTabTresoDetailleSociete.SelectedItem = objLigne
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

End Module
