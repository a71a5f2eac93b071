Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Module Impression

    '-----------------------------------------------------------------
    'Declaration des variables
    '-----------------------------------------------------------------



    ''' <summary>
    ''' Builds the grouped direct-debit report from the grid table, with formatted IBANs and the
    ''' current search criterion as its title, or hands off to a special report when strEtatSpecial
    ''' is set.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_GROUPES()

        Dim strBase As String = "SE_SEPA_DD.accdb"

        If strEtatSpecial Is Nothing Then

            Dim strElementRecherche() As Object = {""}
            Dim donneTableau As New DataTable

            'Recuperation de la table de données
            '-----------------------------------------------------------------
            donneTableau = DataGrid1.DataGridRecupererTable

            ' When the grid returns no table, formatting is skipped and the report is still built
            ' with that table.
            If donneTableau IsNot Nothing Then
                ' The column is added only when absent, because adding an existing column name to
                ' a DataTable throws.
                If Not donneTableau.Columns.Contains("DD_IBAN2") Then
                    donneTableau.Columns.Add(New DataColumn("DD_IBAN2"))
                End If

                Dim ligne As DataRow
                For Each ligne In donneTableau.Rows
                    ' Only rows with both a non-null IBAN and a non-null country code, and a
                    ' non-empty IBAN, are formatted; other rows keep DD_IBAN2 as DBNull.
                    If ligne.Item("DD_IBAN") IsNot System.DBNull.Value AndAlso ligne.Item("DD_BQE_CODEPAYS") IsNot System.DBNull.Value AndAlso ligne.Item("DD_IBAN").ToString <> "" Then
                        ligne.Item("DD_IBAN2") = General.GeneralFormaterIbanBban(ligne.Item("DD_IBAN"), 1, ligne.Item("DD_BQE_CODEPAYS"))
                    End If
                Next
            End If

            'Recuperation du critere de recherche
            '-----------------------------------------------------------------
            strElementRecherche = Recherche.RechercheRecupererElementRecherche

            'recupertion du tri en cours
            RecupererTriFrame2()
            'contruction du tri pour le rapport
            Dim LeSensTriDevExpress(2) As XRColumnSortOrder
            ' Three sort levels, index-aligned with LeSensTriDevExpress; level 0 is the chosen
            ' column in the user's direction, and levels 1 and 2 are fixed.
            Dim LeChampTri(2) As String
            Select Case strChampTri
                Case "DD_MONTANT"

                    'trie par montant puis affiche les groupes par code destinataire
                    Dim TriMontant() As String = {strChampTri, "DEST_CODE"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DEST_CODE"
                    ' The third level is unused here: an empty field name paired with the None
                    ' direction.
                    LeChampTri(2) = vbNullString
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.None

                Case "DD_BQE_NOM", "DD_REF_ID", "DD_DEVISE"


                    'trie par code destinataire et precisant le montant puis affiche les groupes par code destinataire
                    Dim TriLibelleGrp() As String = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DEST_CODE"
                    LeChampTri(2) = "DD_MONTANT"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                Case "DD_RS"


                    'trie par montant puis affiche les groupes par code destinataire
                    Dim TriRSGrp() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_MONTANT"
                    LeChampTri(2) = "DEST_CODE"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                ' An empty or unlisted sort column falls back to DEST_CODE, and the module-level
                ' strChampTri is overwritten, so later readers see DEST_CODE.
                Case Else
                    'par defaut on trie par code destinataire puis par montant
                    strChampTri = "DEST_CODE"
                    'trie principal puis les groupes par montant
                    Dim TriDestinataire() As String = {strChampTri, "DD_MONTANT"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_MONTANT"
                    LeChampTri(2) = vbNullString
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.None


            End Select

            'Creation du rapport
            '-----------------------------------------------------------------
            Rapport = New XR_SDD_PrelevementsGroupes _
            (donneTableau _
            , gstrSocieteSelectionne _
            , strTri _
            , Traduire("Groupe") & " : " & strElementRecherche(0).ToString _
            , LeChampTri _
            , LeSensTriDevExpress)

            ' The export goes straight to a save-file dialog without first showing the export
            ' options.
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else

            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
                Case "EcheancierDest"
                    ' This report uses objTableDonnees instead of the grid table, and its export
                    ' options are not set here.
                    Rapport = New XR_SDD_EcheancierDestinataire(objTableDonnees)
                ' Any unrecognised special state is rewritten to "RemiseSDD" in the module field
                ' before the waiting report is built, so later readers of strEtatSpecial see
                ' "RemiseSDD" rather than the original value.
                Case Else

                    'Creation du report "SDD en attente"
                    strEtatSpecial = "RemiseSDD"
                    CreerReportDocumentSDD_EN_ATTENTE()
            End Select

        End If

    End Sub


    ''' <summary>
    ''' Builds the automatically generated debits report for the selected month, which defaults to
    ''' next month when none is chosen.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_GENERATION_AUTOMATIQUE(Optional ByVal cboMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox = Nothing)

        Dim strBase As String = "SE_DD.accdb"

        If strEtatSpecial Is Nothing Then

            ' Only index 0 is filled below; index 1 stays an empty string when it is passed to the
            ' report.
            Dim strElementRecherche() As Object = {"", ""}
            Dim donneeTableau As New DataTable

            'Recuperation de la table de données
            '-----------------------------------------------------------------
            donneeTableau = DataGrid1.DataGridRecupererTable


            'Recuperation du critere de recherche l'anti couille pour la base de donnée  les traitements de saisie sont deja fait
            '-----------------------------------------------------------------

            ' The month is chosen in the search box of the screen (B2B's own one for B2B debits).
            If cboMois Is Nothing Then cboMois = Recherche.cboselectionEuroPrelGenerationAutoMois
            If cboMois.Text <> "" Then
                strElementRecherche(0) = cboMois.Text
            Else
                ' Any day of the month gives the following month and year, lowercased, with the
                ' month name in the current culture. AddMonths may clamp the day to the end of a
                ' shorter month, which cannot matter because only month and year are printed.
                strElementRecherche(0) = Format(Today.AddMonths(1), "MMMM yyyy").ToLower

            End If

            'recupertion du tri en cours
            RecupererTriFrame2()

            'contruction du tri por le rapport

            Dim LeSensTriDevExpress(2) As XRColumnSortOrder
            Dim LeChampTri(2) As String


            ' In this report all three sort levels are always filled.
            Select Case strChampTri

                Case "DD_MONTANT"
                    'trie par montant puis affiche les groupes par echeance puis par code destinataire
                    Dim TriMontant() As String = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_EXECUTION"
                    LeChampTri(2) = "DEST_CODE"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                Case "DD_EXECUTION"
                    'trie par date d'execution  puis affiche les groupes par montant puis par code destinataire
                    Dim TriDate() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_MONTANT"
                    LeChampTri(2) = "DEST_CODE"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                Case "DD_REPERE", "DD_LIBELLE", "DD_REF"
                    'trie par rerefence montrer  puis affiche les groupes par code destinataire  puis par montant
                    Dim TriReference() As String = {strChampTri, "DEST_CODE", "DD_MONTANT"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DEST_CODE"
                    LeChampTri(2) = "DD_MONTANT"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                Case "DD_RS"
                    'trie par raison sociale puis affiche les groupes par echeance et par montant
                    Dim TriLibelleGrp() As String = {strChampTri, "DD_EXECUTION", "DD_MONTANT"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_EXECUTION"
                    LeChampTri(2) = "DD_MONTANT"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending


                ' Falls back to DEST_CODE; strChampTri is also passed to the report, so the report
                ' receives DEST_CODE rather than the unknown column.
                Case Else
                    'par defaut trie par code destinataire   puis affiche les groupes par echeance et par montant
                    strChampTri = "DEST_CODE"
                    Dim TriDestinataire() As String = {strChampTri, "DD_EXECUTION", "DD_MONTANT"}
                    LeChampTri(0) = strChampTri
                    LeChampTri(1) = "DD_EXECUTION"
                    LeChampTri(2) = "DD_MONTANT"
                    LeSensTriDevExpress(0) = SensTriDevExpress
                    LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                    LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending
            End Select

            'Creation du rapport
            '-----------------------------------------------------------------
            Rapport = New XR_SDD_GenerationAuto _
            (donneeTableau _
             , strChampTri _
            , strElementRecherche(0) _
            , strElementRecherche(1) _
            , strSensTri _
            , LeChampTri _
            , LeSensTriDevExpress)

            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        Else

            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
                ' There is no "EcheancierDest" case here, so that state also lands here and is
                ' rewritten to "RemiseSDD".
                Case Else
                    'Creation du report "SDD en attente"
                    strEtatSpecial = "RemiseSDD"
                    CreerReportDocumentSDD_EN_ATTENTE() 'je sais pas pk
            End Select

        End If

    End Sub


    'Procedure de creation des rapports SDD
    '-----------------------------------------------------------------
    Private Sub CreerReportDocumentSDD_EN_COURS(Optional ByVal blnB2B As Boolean = False)

        Dim strBase As String = "SE_SEPA_DD.accdb"

        'verification si c'ets un etat speciale ou normal
        '--------------------------------------------------------------------------
        If strEtatSpecial Is Nothing Then


            'Creation du rapport "SDD En cours"
            '-----------------------------------
            If blnElementSelectionne Then
                ' When an element is selected, the waiting report is built instead, while
                ' strEtatSpecial is still Nothing.
                CreerReportDocumentSDD_EN_ATTENTE()
            Else

                Dim strSelect As String
                ' At least two entries are expected, since both index 0 and index 1 are read when
                ' the report is built.
                Dim strElementRecherche() As Object
                Dim dt As DataTable

                'Recuperation de la table de données
                '-----------------------------------------------------------------
                strSelect = Recherche.RechercheRecupererRequeteSQL

                ' The data comes from the search query run against the database, not from the
                ' grid, so it reflects the search criteria rather than what the grid shows.
                dt = RecupererDonneesBase(strSelect, If(blnB2B, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True)

                ' The column is added only when absent, because adding an existing column name
                ' throws.
                If Not dt.Columns.Contains("DD_IBAN2") Then
                    dt.Columns.Add(New DataColumn("DD_IBAN2"))
                End If

                Dim ligne As DataRow
                For Each ligne In dt.Rows
                    If ligne.Item("DD_IBAN") IsNot System.DBNull.Value AndAlso ligne.Item("DD_BQE_CODEPAYS") IsNot System.DBNull.Value AndAlso ligne.Item("DD_IBAN").ToString <> "" Then
                        ligne.Item("DD_IBAN2") = General.GeneralFormaterIbanBban(ligne.Item("DD_IBAN"), 1, ligne.Item("DD_BQE_CODEPAYS"))
                    End If
                Next
                'Recuperation des criteres de recherche
                '-----------------------------------------------------------------
                strElementRecherche = Recherche.RechercheRecupererElementRecherche()


                'recupertion du tri en cours
                RecupererTriFrame2()

                'contruction du tri por le rapport
                Dim LeSensTriDevExpress(2) As XRColumnSortOrder
                Dim LeChampTri(2) As String


                Select Case strChampTri

                    ' These columns all group by execution date, then by recipient code.
                    Case "DD_MONTANT", "DD_BQE_NOM", "DD_REF_ID", "DD_REPERE"
                        'trie par montant  puis affiche les groupes par echeance  puis par code destinataire ordre alphabetique
                        Dim TriMontant() As String = {strChampTri, "DD_EXECUTION", "DEST_CODE"}
                        LeChampTri(0) = strChampTri
                        LeChampTri(1) = "DD_EXECUTION"
                        LeChampTri(2) = "DEST_CODE"
                        LeSensTriDevExpress(0) = SensTriDevExpress
                        LeSensTriDevExpress(1) = XRColumnSortOrder.Ascending
                        LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                    Case "DEST_CODE", "DD_RS"
                        'trie le  code destinataire puis affiche  par montant  puis par code destinataire  ordre alphabetique
                        Dim TriLibelleGrp() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        LeChampTri(0) = strChampTri
                        LeChampTri(1) = "DD_MONTANT"
                        LeChampTri(2) = "DEST_CODE"
                        LeSensTriDevExpress(0) = SensTriDevExpress
                        ' Descending, so within each first-level group the largest amounts are
                        ' listed first.
                        LeSensTriDevExpress(1) = XRColumnSortOrder.Descending '<- ordre descroissant
                        LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending

                    ' Unlike the other reports, the fallback here is the execution date, with
                    ' amounts descending inside it.
                    Case Else

                        'trie par date d'execution puis affiche les groupes par montant puis par code destinataire
                        strChampTri = "DD_EXECUTION"
                        Dim TriDestinataire() As String = {strChampTri, "DD_MONTANT", "DEST_CODE"}
                        LeChampTri(0) = strChampTri
                        LeChampTri(1) = "DD_MONTANT"
                        LeChampTri(2) = "DEST_CODE"
                        LeSensTriDevExpress(0) = SensTriDevExpress
                        LeSensTriDevExpress(1) = XRColumnSortOrder.Descending
                        LeSensTriDevExpress(2) = XRColumnSortOrder.Ascending


                End Select


                'Creation du rapport
                '-----------------------------------------------------------------
                Rapport = New XR_SDD_EnCours _
                    (dt _
                    , gstrSocieteSelectionne _
                    , CStr(strElementRecherche(0)) _
                    , CStr(strElementRecherche(1)) _
                    , strTri _
                    , strSousTotal _
                    , LeChampTri _
                    , LeSensTriDevExpress)

                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

            End If


        Else
            ' Only these two special states are handled here; any other value builds nothing and
            ' Rapport keeps whatever it already held.
            Select Case strEtatSpecial
                Case "SDDAExecution"
                    CreerReportDocumentSDD_ARRIVANT_A_EXECUTION()
                Case "SDDAutoEcheance"
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
            End Select
        End If

    End Sub

End Module
