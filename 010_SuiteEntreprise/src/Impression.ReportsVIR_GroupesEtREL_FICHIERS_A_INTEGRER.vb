' Builds the DevExpress report that the print module shows or exports for the transfer screens and
' for the statement files waiting to be integrated. Each routine first checks the shared
' strEtatSpecial. When it is Nothing, the routine builds the screen's normal report; otherwise it
' hands off to a special-case routine or report. Data comes from a SQL query on the transfer
' module's database, from the grid's table or current row, or from the search fields. Sort choices
' from frame 2 become three field names plus three DevExpress sort orders. Branches that build a
' report assign the shared Rapport and turn off export option prompts, and statement tables pass
' through FiltrerParRestriction first.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Partial Module Impression
    'Info pour l'export

    'Infor pour le tri

#Region " Foundation virement "
    ''' <summary>
    ''' Builds the beneficiary group report. With a grid row selected it builds the detail report
    ''' for that one beneficiary, domiciliation and repère. Without a selection it builds a
    ''' filtered, sorted list from the search fields. When strEtatSpecial is set, only
    ''' "VirAExecution" leads anywhere; any other value leaves Rapport unchanged.
    ''' </summary>
    Private Sub CreerReportDocumentVIR_GROUPE_BENEF()
        Dim strBasePath As String = "SE_VirW.accdb"
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne = True Then
                Dim gridView As GridView = DataGrid1.DatagridRecupererView()
                ' The selected row is used without a Nothing check, so a current row with
                ' ID_BENEF, DOB_CODE and VIR_REPERE columns is expected here.
                Dim dr As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gridView)
                ' ID_BENEF and DOB_CODE are pasted in unquoted as numbers, while the repère is
                ' quoted with apostrophes doubled, e.g. O'B becomes 'O''B'. Because the WHERE
                ' clause tests REPERE_BENEFICIAIRE.BENEF_REPERE, domiciliations with no matching
                ' repère row drop out even though the join is a LEFT JOIN.
                Dim stRequete As String = "SELECT BENEFICIAIRE.ID_BENEF, " & " " & _
                                          "BENEFICIAIRE.BENEF_CODE, " & " " & _
                                          "BENEFICIAIRE.BENEF_RS, " & " " & _
                                          "BENEFICIAIRE.BENEF_AD1, " & " " & _
                                          "BENEFICIAIRE.BENEF_AD2, " & " " & _
                                          "BENEFICIAIRE.BENEF_CP, " & " " & _
                                          "BENEFICIAIRE.BENEF_VILLE, " & " " & _
                                          "BENEFICIAIRE.BENEF_TEL, " & " " & _
                                          "DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & " " & _
                                          "DOMICILIATION_BENEFICIAIRE.DOB_CB + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CG + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS DOB_RIB, " & " " & _
                                          "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_MONTANT, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_LIBELLE, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_REF, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_NB_VIR, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " & " " & _
                                          "REPERE_BENEFICIAIRE.BENEF_TOP_DATE " & " " & _
                                          "FROM (DOMICILIATION_BENEFICIAIRE LEFT JOIN REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & " " & _
                                          "WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = " & dr("ID_BENEF").ToString & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE = " & dr("DOB_CODE").ToString & " AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF " & " AND REPERE_BENEFICIAIRE.BENEF_REPERE = '" & Replace(dr("VIR_REPERE").ToString, "'", "''") & "' " & " " & _
                                          "ORDER BY DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"
                Dim tblDonnees As DataTable = BaseDeDonnees.RecupererDonneesBase(stRequete, AccesModules.ListeModule.ModuleVirement.BDD)
                ' A DBNull repère is passed to the report as an empty string, so the report never
                ' receives DBNull for it.
                Rapport = New XR_VIR_GroupeBeneficiairesDetail(tblDonnees, TurboDLL.General.gstrSocieteSelectionne, IIf(dr("VIR_REPERE") Is DBNull.Value, "", dr("VIR_REPERE")))
                'On passe par ici car le XR_VIR_GroupeBeneficiairesDetail ne permet pas d'utiliser le Preview sur la visionneuse
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
            Else
                Dim stRepere As String
                Dim stBeneficiaireDebut As String
                Dim stBeneficiaireFin As String
                Dim stNomDebut As String
                Dim stNomFin As String
                Dim blnRepereVide As Boolean
                Dim stRequete As String
                Dim StSelFiltre As String
                Dim tblDonnees As DataTable
                ' The five search fields are read by position: 0 repère, 1 and 2 beneficiary code
                ' bounds, 3 and 4 name bounds. Each empty field simply adds no condition below.
                stRepere = Recherche.RechercheRecupererElementRecherche(0)
                stBeneficiaireDebut = Recherche.RechercheRecupererElementRecherche(1)
                stBeneficiaireFin = Recherche.RechercheRecupererElementRecherche(2)
                stNomDebut = Recherche.RechercheRecupererElementRecherche(3)
                stNomFin = Recherche.RechercheRecupererElementRecherche(4)
                blnRepereVide = False
                ' The repère test is added only when a repère is given. An empty repère sets
                ' blnRepereVide instead.
                stRequete = "SELECT SOCIETE_BENEFICIAIRE.SOC_CODE, " & " " & _
                            "BENEFICIAIRE.ID_BENEF, " & " " & _
                            "BENEFICIAIRE.BENEF_CODE, " & " " & _
                            "BENEFICIAIRE.BENEF_RS, " & " " & _
                            "BENEFICIAIRE.BENEF_AD1, " & " " & _
                            "BENEFICIAIRE.BENEF_AD2, " & " " & _
                            "BENEFICIAIRE.BENEF_CP, " & " " & _
                            "BENEFICIAIRE.BENEF_VILLE, " & " " & _
                            "BENEFICIAIRE.BENEF_TEL, " & " " & _
                            "DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & " " & _
                            "DOMICILIATION_BENEFICIAIRE.DOB_CB + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CG + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_COMPTE + ' ' + DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS DOB_RIB, " & " " & _
                            "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE , " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_REPERE, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_MONTANT, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_AUTO, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_LIBELLE, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_REF, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_NB_VIR, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " & " " & _
                            "REPERE_BENEFICIAIRE.BENEF_TOP_DATE " & " " & _
                            "FROM ((DOMICILIATION_BENEFICIAIRE LEFT JOIN " & " " & _
                            "REPERE_BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.DOB_CODE = REPERE_BENEFICIAIRE.DOB_CODE) INNER JOIN " & " " & _
                            "BENEFICIAIRE ON DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF) INNER JOIN " & " " & _
                            "SOCIETE_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF = SOCIETE_BENEFICIAIRE.ID_BENEF " & " " & _
                            "WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & gintSocieteSelectionne.ToString
                StSelFiltre = ""
                If stRepere <> "" Then
                    ' Apostrophes are doubled in every user value so the quoted literal stays
                    ' intact, e.g. repère L'A becomes BENEF_REPERE='L''A'.
                    stRequete = stRequete & " AND REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(stRepere, "'", "''") & "'"
                Else
                    blnRepereVide = True
                End If

                'Les beneficiaires
                If stBeneficiaireDebut <> "" Then
                    ' Each bound is optional and inclusive. For example, start "B010" and end
                    ' "B050" add BENEF_CODE>='B010' AND BENEF_CODE<='B050', while only a start
                    ' gives an open-ended range.
                    stRequete = stRequete & " AND BENEFICIAIRE.BENEF_CODE>='" & Replace(stBeneficiaireDebut, "'", "''") & "'"
                End If
                If stBeneficiaireFin <> "" Then
                    stRequete = stRequete & " AND BENEFICIAIRE.BENEF_CODE<='" & Replace(stBeneficiaireFin, "'", "''") & "'"
                End If

                'Les noms
                If stNomDebut <> "" Then
                    ' The name bounds compare BENEF_RS as text, so the range follows the
                    ' database's string ordering, not numeric order.
                    stRequete = stRequete & " AND BENEFICIAIRE.BENEF_RS>='" & Replace(stNomDebut, "'", "''") & "'"
                End If

                If stNomFin <> "" Then
                    stRequete = stRequete & " AND BENEFICIAIRE.BENEF_RS<='" & Replace(stNomFin, "'", "''") & "'"
                End If

                'Si repere vide dans le filtre
                If blnRepereVide = True Then
                    ' With no repère given, the list keeps only rows that have a repère and a
                    ' periodicity, which excludes the LEFT JOIN rows without a repère.
                    stRequete = stRequete & " AND REPERE_BENEFICIAIRE.BENEF_REPERE IS NOT NULL AND BENEF_PERIODICITE IS NOT NULL "

                End If

                ' The ORDER BY must be appended last, after every conditional AND clause.
                stRequete = stRequete & " ORDER BY BENEFICIAIRE.BENEF_RS, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, REPERE_BENEFICIAIRE.BENEF_REPERE ;"

                ' RecupererTriFrame2 runs after the query and before strChampTri and
                ' SensTriDevExpress are read in the Select below.
                tblDonnees = BaseDeDonnees.RecupererDonneesBase(stRequete, AccesModules.ListeModule.ModuleVirement.BDD)

                'Mise en place des options de tri de la frame 2
                RecupererTriFrame2()

                ' Three parallel slots: index 0 is the user's chosen field with the user's
                ' direction, and indexes 1 and 2 are fixed tie-breakers with fixed directions.
                Dim stStringTri(0 To 2) As String
                Dim tabSensTriDevExpress(0 To 2) As XRColumnSortOrder

                'Pour la barre d'outil
                Select Case strChampTri
                    ' The grid's VIR_ field names are mapped to the BENEF_ columns of this query,
                    ' and strChampTri itself is overwritten. For example, "VIR_MONTANT" becomes
                    ' "BENEF_MONTANT" with tie-breakers BENEF_RS then BENEF_CODE, both ascending.
                    Case "VIR_MONTANT"
                        strChampTri = "BENEF_MONTANT"
                        Dim stStringMontant() As String = {strChampTri, "BENEF_RS", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "BENEF_RS"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending
                    Case "VIR_LIBELLE"
                        strChampTri = "BENEF_LIBELLE"
                        Dim stStringLibelle() As String = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "BENEF_CODE"
                        stStringTri(2) = "BENEF_MONTANT"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Descending
                    Case "VIR_REF"
                        strChampTri = "BENEF_REF"
                        Dim stStringReference() As String = {strChampTri, "BENEF_CODE", "BENEF_MONTANT"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "BENEF_CODE"
                        stStringTri(2) = "BENEF_MONTANT"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Descending
                    Case "VIR_RS"
                        strChampTri = "BENEF_RS"
                        Dim stStringRS() As String = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "BENEF_MONTANT"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Descending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                    ' Any other sort field, including an empty one, falls back to BENEF_CODE in
                    ' the user's direction, then amount descending, then BENEF_CODE again
                    ' ascending.
                    Case Else
                        strChampTri = "BENEF_CODE"
                        Dim stStringBenef() As String = {strChampTri, "BENEF_MONTANT", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "BENEF_MONTANT"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Descending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending
                End Select
                ' All filter values, including blnRepereVide, are passed to the report together
                ' with the sort keys, apparently so it can show the criteria used.
                Rapport = New XR_VIR_GroupeBeneficiairesListe(tblDonnees, stNomDebut, stNomFin, stBeneficiaireDebut, stBeneficiaireFin, blnRepereVide, stRepere, TurboDLL.General.gstrSocieteSelectionne, strChampTri, strSensTri, stStringTri, tabSensTriDevExpress)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
            End If
        Else
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the grouped transfers report from the grid's current table instead of a new query.
    ''' Sort keys are taken from frame 2, and special states route to other report builders.
    ''' </summary>
    Private Sub CreerReportDocumentVIR_VIREMENTS_GROUPES()
        Dim strBasePath As String = "SE_VirW.accdb"
        If strEtatSpecial Is Nothing Then
            'Pas de export 'coché !!
            Dim tblDonnees As New DataTable
            tblDonnees = DataGrid1.DataGridRecupererTable()
            Dim Recherches As Object() = {""}
            ' Only the first search element is used below; it goes to the report as a string.
            Recherches = Recherche.RechercheRecupererElementRecherche()

            'Mise en place des options de tri de la frame 2
            RecupererTriFrame2()

            Dim stStringTri(0 To 2) As String
            Dim tabSensTriDevExpress(0 To 2) As XRColumnSortOrder
            'Pour la barre d'outil
            Select Case strChampTri
                ' Sorting by amount uses two keys only: slot 2 holds Nothing with order None, so
                ' no third sort level is applied.
                Case "VIR_MONTANT"
                    Dim stStringMontant() As String = {strChampTri, "BENEF_CODE"}
                    stStringTri(0) = strChampTri
                    stStringTri(1) = "BENEF_CODE"
                    stStringTri(2) = Nothing
                    tabSensTriDevExpress(0) = SensTriDevExpress
                    tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    tabSensTriDevExpress(2) = XRColumnSortOrder.None
                ' Label and reference share one rule: chosen field, then BENEF_CODE ascending,
                ' then VIR_MONTANT descending. strChampTri keeps its VIR_ name here, unlike the
                ' beneficiary group report.
                Case "VIR_LIBELLE", "VIR_REF"
                    Dim stStringLibelle() As String = {strChampTri, "BENEF_CODE", "VIR_MONTANT"}
                    stStringTri(0) = strChampTri
                    stStringTri(1) = "BENEF_CODE"
                    stStringTri(2) = "VIR_MONTANT"
                    tabSensTriDevExpress(0) = SensTriDevExpress
                    tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    tabSensTriDevExpress(2) = XRColumnSortOrder.Descending
                Case "VIR_RS"
                    Dim stStringRS() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                    stStringTri(0) = strChampTri
                    stStringTri(1) = "VIR_MONTANT"
                    stStringTri(2) = "BENEF_CODE"
                    tabSensTriDevExpress(0) = SensTriDevExpress
                    tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                ' The fallback, which includes "BENEF_CODE" itself, sorts by beneficiary code,
                ' then amount ascending, with no third level.
                Case Else
                    strChampTri = "BENEF_CODE"
                    Dim stStringBenef() As String = {strChampTri, "VIR_MONTANT"}
                    stStringTri(0) = strChampTri
                    stStringTri(1) = "VIR_MONTANT"
                    stStringTri(2) = Nothing
                    tabSensTriDevExpress(0) = SensTriDevExpress
                    tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    tabSensTriDevExpress(2) = XRColumnSortOrder.None
            End Select
            Rapport = New XR_VIR_VirementGroupe(tblDonnees, TurboDLL.General.gstrSocieteSelectionne, CStr(Recherches(0)), strChampTri, strSensTri, stStringTri, tabSensTriDevExpress)
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
        Else
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
                Case Else
                    ' Any special state other than "VirAExecution" is overwritten in the shared
                    ' strEtatSpecial with "RemiseVirement" before the pending-transfer routine
                    ' runs. The changed value remains after this routine returns.
                    strEtatSpecial = "RemiseVirement"
                    CreerReportDocumentVIR_VIREMENT_EN_ATTENTE()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the report of transfers in progress. A selected row delegates to the pending-transfer
    ''' builder; otherwise the search component's own SQL supplies the rows.
    ''' </summary>
    Private Sub CreerReportDocumentVIR_EN_COURS()
        Dim strBasePath As String = "SE_VirW.accdb"
        If strEtatSpecial Is Nothing Then
            'si l'auto est coché on imprime celui coché et on fait un newdetailreportband en passant le nom du fichier et la liste des ordres
            If blnElementSelectionne = True Then
                CreerReportDocumentVIR_VIREMENT_EN_ATTENTE()
            Else
                ' The query text comes from the search component, so the filters applied are
                ' whatever that component built. Search elements 0 and 1 must both exist because
                ' both are read for the report.
                Dim tblDonnees As DataTable = BaseDeDonnees.RecupererDonneesBase(Recherche.RechercheRecupererRequeteSQL, AccesModules.ListeModule.ModuleVirement.BDD)
                Dim Recherches As Object() = Recherche.RechercheRecupererElementRecherche()
                'Mise en place des options de tri de la frame 2
                RecupererTriFrame2()
                Dim stStringTri(0 To 2) As String
                Dim tabSensTriDevExpress(0 To 2) As XRColumnSortOrder
                'Pour la barre d'outil
                Select Case strChampTri
                    ' For amount, label, reference or repère, ties are broken by execution date
                    ' then beneficiary code, both ascending.
                    Case "VIR_MONTANT", "VIR_LIBELLE", "VIR_REF", "VIR_REPERE"
                        Dim stStringPrestation() As String = {strChampTri, "VIR_EXECUTION", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "VIR_EXECUTION"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending
                    ' Sorting by beneficiary code or name breaks ties by amount descending, then
                    ' code ascending.
                    Case "BENEF_CODE", "VIR_RS"
                        Dim stStringBenef() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "VIR_MONTANT"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Descending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                    ' Any other choice, including an empty one, sorts by execution date in the
                    ' user's direction.
                    Case Else
                        strChampTri = "VIR_EXECUTION"
                        Dim stStringMontant() As String = {strChampTri, "VIR_MONTANT", "BENEF_CODE"}
                        stStringTri(0) = strChampTri
                        stStringTri(1) = "VIR_MONTANT"
                        stStringTri(2) = "BENEF_CODE"
                        tabSensTriDevExpress(0) = SensTriDevExpress
                        tabSensTriDevExpress(1) = XRColumnSortOrder.Descending
                        tabSensTriDevExpress(2) = XRColumnSortOrder.Ascending
                End Select

                ' This report receives strTri rather than strSensTri, unlike the two builders
                ' above.
                Rapport = New XR_VIR_EnCours(tblDonnees, TurboDLL.General.gstrSocieteSelectionne, CStr(Recherches(0)), CStr(Recherches(1)), strTri, stStringTri, tabSensTriDevExpress)
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
            End If
        Else
            Select Case strEtatSpecial
                Case "VirAExecution"
                    CreerReportDocumentVIR_ARRIVANT_A_EXECUTION()
            End Select
        End If
    End Sub

#End Region

#Region " Foundation Relevé "

    ''' <summary>
    ''' Builds the report for statement files waiting to be integrated. In automatic mode it merges
    ''' the pages of one report per grid row into a single document. Otherwise it builds a report
    ''' for the selected row only. Special states build the integration or maintenance report from
    ''' objTableDonnees.
    ''' </summary>
    Private Sub CreerReportDocumentREL_FICHIERS_A_INTEGRER(Optional ByVal isEditionAutomatique As Boolean = False)
        If strEtatSpecial Is Nothing Then
            If isEditionAutomatique Then
                ' The grid view's DataSource is cast to a DataView, so rows are taken in the order
                ' and filter the grid currently shows. A null or empty view leaves Rapport
                ' untouched.
                Dim dv As DataView = CType(DataGrid1.DatagridRecupererView().DataSource, DataView)
                If dv IsNot Nothing Then
                    If dv.Count > 0 Then
                        Dim report As XtraReport = Nothing
                        Dim reportTraite As Boolean = False
                        ' Each row with TYPE_FICHIER = 1 adds its own LCR report. For example,
                        ' rows of types 1, 2, 1, 3 give LCR pages, then one statement report, then
                        ' LCR pages, and the type 3 row adds nothing.
                        For iR As Integer = 0 To dv.Count - 1
                            Dim dr As DataRowView = dv(iR)
                            ' DirectCast requires TYPE_FICHIER to be stored as an Integer, so a
                            ' null or differently typed value throws here.
                            If DirectCast(dr("TYPE_FICHIER"), Integer) = 1 Then
                                Dim tblDonnees As DataTable = ReleveRecupererTableDetailFichierReleveLCR()
                                Rapport = New XR_REL_FichierDeReleveLCR(tblDonnees, CStr(dr("NOM_FICHIER")))
                                ' CreateDocument must run before Pages is read, because DevExpress
                                ' fills the page list only when the document is generated.
                                Rapport.CreateDocument()
                                ' The combined report is created lazily on the first page batch
                                ' and then accumulates pages from every report built in the loop.
                                If report Is Nothing Then report = New XtraReport()
                                report.Pages.AddRange(Rapport.Pages)
                                Rapport.Pages.Clear()
                            Else
                                ' The statement table does not depend on the current row, so only
                                ' the first non-LCR row builds it. reportTraite skips every later
                                ' one to avoid duplicate pages.
                                If reportTraite = True Then Continue For
                                reportTraite = True

                                Dim tblDonnees As DataTable = ReleveRecupererTableFichierAIntegrer

                                Dim strCompteOuFiltreSituation As String = Nothing
                                If blnElementSelectionne = True Then
                                    strCompteOuFiltreSituation = ReleveRecupererFichierSelectionne(False)
                                Else
                                    strCompteOuFiltreSituation = ""
                                End If

                                ' On met en place les restrictions sur le profil utilisateur connecté
                                tblDonnees = FiltrerParRestriction(tblDonnees)

                                Rapport = New XR_REL_FichierDeReleve(tblDonnees, CStr(gblnAfficherLibellesComp), CStr(gblnAfficherEquivalent), strCompteOuFiltreSituation)
                                Rapport.CreateDocument()
                                If report Is Nothing Then report = New XtraReport()
                                report.Pages.AddRange(Rapport.Pages)
                                Rapport.Pages.Clear()
                            End If
                        Next
                        ' A fresh XtraReport takes all collected pages and becomes the shared
                        ' Rapport, replacing the last per-row report.
                        Rapport.Pages.Clear()
                        Rapport = New XtraReport()
                        Rapport.Pages.AddRange(report.Pages)

                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                    End If
                End If
            Else
                ' The manual path expects a selected row; the file type of that row alone decides
                ' which report is built.
                Dim gridView As GridView = DataGrid1.DatagridRecupererView
                Dim dr As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gridView)

                If DirectCast(dr("TYPE_FICHIER"), Integer) = 1 Then
                    Dim tblDonnees As DataTable = ReleveRecupererTableDetailFichierReleveLCR()
                    Rapport = New XR_REL_FichierDeReleveLCR(tblDonnees, CStr(dr("NOM_FICHIER")))
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                Else
                    Dim tblDonnees As DataTable = ReleveRecupererTableFichierAIntegrer

                    Dim strCompteOuFiltreSituation As String = Nothing
                    If blnElementSelectionne = True Then
                        strCompteOuFiltreSituation = ReleveRecupererFichierSelectionne(False)
                    Else
                        strCompteOuFiltreSituation = ""
                    End If

                    ' On met en place les restrictions sur le profil utilisateur connecté
                    tblDonnees = FiltrerParRestriction(tblDonnees)

                    Rapport = New XR_REL_FichierDeReleve(tblDonnees, CStr(gblnAfficherLibellesComp), CStr(gblnAfficherEquivalent), strCompteOuFiltreSituation)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                End If
            End If
        Else
            Select Case strEtatSpecial
                ' The integration report uses the shared objTableDonnees. Its second argument is
                ' always "True" as text, and the selected file name is passed only when an element
                ' is selected.
                Case "RapportIntegration"

                    If blnElementSelectionne = False Then
                        Rapport = New XR_REL_RapportIntegration(objTableDonnees, CStr(True), "")
                    Else
                        Rapport = New XR_REL_RapportIntegration(objTableDonnees, CStr(True), ReleveRecupererFichierSelectionne(False))

                    End If

                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath

                Case "Maintenance"
                    ' The maintenance report also uses objTableDonnees. It additionally sets
                    ' strIndexAide so help opens on the maintenance topic.
                    Rapport = New XR_REL_Maintenance(objTableDonnees)
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath

                    strIndexAide = "#Maintenance"
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Si il y a des restrictions, on filtre la table fournie selon les DOS_CODE autorisés
    ''' </summary>
    Private Function FiltrerParRestriction(ByVal dt As DataTable) As DataTable
        ' The output is either dt itself or a clone containing only the kept rows. Any exception
        ' is logged and the original table is returned unfiltered.
        Try
            ' A Nothing table is returned as is, so callers get Nothing back, not an empty table.
            If dt Is Nothing Then Return dt

            ' Clone de la table vide
            Dim result As DataTable = dt.Clone
            ' The profile settings are looked up for the current user before the check below. If
            ' profile management does not decrypt to "oui", or the profile does not restrict
            ' companies and accounts, dt is returned unchanged.
            Dim params As GestionFichierXML.PROFILS = GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))

            ' Liste des comptes autorisés
            Dim listeCompteAutorises As New List(Of String)

            ' on ne restreint que si la gestion des profils est activée et si le profil la définit
            If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) <> "oui" OrElse params.RESTREINDRE_SOCIETES_COMPTES = False Then Return dt

            ' On fait une liste de DOS_CODE pour un filtrage rapide
            For Each sc As GestionFichierXML.SOCIETE_COMPTE In params.LISTE_SOCIETES_COMPTES
                ' Duplicate DOS_CODE values in the profile are added only once.
                If listeCompteAutorises.Contains(sc.DOS_CODE) = False Then listeCompteAutorises.Add(sc.DOS_CODE)
            Next

            ' Pour chaque ligne de la table fournie
            ' on va obtenir un DOS_CODE via les deux colonnes RIB et IBAN s'il existe dans la table PLAN_DOSSIER
            Dim dosCodeCourant As String = String.Empty
            ' Each row needs the columns DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB and REL_DEVISE; a
            ' missing column throws and leads to the unfiltered return.
            For Each drSource As DataRow In dt.Rows
                ' Composition de la clé (RIB ou IBAN)
                Dim key, rel_devise As String
                Dim stCb As String = TurboDLL.General.TransformeCStr(drSource("DOS_CB"), False, True)
                Dim stCg As String = TurboDLL.General.TransformeCStr(drSource("DOS_CG"), False, True)
                Dim stCompte As String = TurboDLL.General.TransformeCStr(drSource("DOS_COMPTE"), False, True)
                Dim stCle As String = TurboDLL.General.TransformeCStr(drSource("DOS_CLERIB"), False, True)
                rel_devise = TurboDLL.General.TransformeCStr(drSource("REL_DEVISE"), False, True)
                ' The four RIB parts are concatenated without separators. When they are all empty,
                ' dosCodeCourant keeps the key from the previous row, so that row is looked up
                ' with the earlier account.
                key = stCb & stCg & stCompte & stCle
                If String.IsNullOrEmpty(key) = False Then
                    ' on a un rib, on va chercher un dos_code
                    dosCodeCourant = key
                End If

                ' On verifie avec le rib
                Dim strDosCode As String = TurboDLL.General.GetDosCodeFromRibIban(dosCodeCourant, rel_devise)

                ' Si pas de code dos on essaye direct avec iban (rib ou compte)
                If String.IsNullOrEmpty(strDosCode) Then
                    ' On re-verifie avec l'iban
                    Dim CleControle As String = TurboDLL.General.GeneralControlerRib("FR00" & dosCodeCourant)
                    ' The control key returned for "FR00" plus the account is placed between "FR"
                    ' and the account to form an IBAN-style string. For example, a returned key
                    ' "12" gives "FR12" followed by the RIB.
                    Dim iban_ou_compte As String = "FR" & CleControle & dosCodeCourant
                    ' The BBAN lookup runs only when the RIB lookup found nothing; both lookups
                    ' use the row's currency.
                    strDosCode = TurboDLL.General.GetDosCodeFromBBAN(iban_ou_compte, rel_devise)
                End If

                ' Si le dos_code n'est pas renseigne ou n'est pas restreint, on ajoute la ligne à la table resultante
                If String.IsNullOrEmpty(strDosCode) OrElse listeCompteAutorises.Contains(strDosCode) Then result.ImportRow(drSource)
            Next

            ' Rows are kept when no DOS_CODE is found or when the code is in the allowed list. For
            ' example, with allowed {"D1"}, a row mapped to D2 is dropped, and a row mapped to
            ' nothing is kept.
            Return result
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("FiltrerParRestriction > Erreur > " & ex.Message & ex.StackTrace)
        End Try
        ' Reached only after an exception, so failure never removes rows.
        Return dt
    End Function

#End Region

End Module
