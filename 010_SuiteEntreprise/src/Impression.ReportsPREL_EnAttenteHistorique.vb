' Builds the DevExpress report for direct-debit printing and stores it in the module-level
' Rapport, which the caller then displays. The first routine chooses a report from strEtatSpecial
' and blnElementSelectionne: a detail report, a list of pending debits, a hand-off to the
' upcoming-execution routine, an automatic-debit due report enriched with company names, or a
' remittance slip with bank and contact details. The second routine prints the history of the
' selected remittance, or hands special states to the other routines. Each report that is built
' gets the same print-preview export options. Paths that lack required data set Rapport to Nothing
' and return early, so callers must expect an empty report. Sort keys come either from
' RecupererTriFrame2, through strChampTri and SensTriDevExpress, or from the four-character
' gstrTriBordereaux setting.
Option Strict Off
Option Explicit On

Imports TurboDLL.AccesFichiers
Imports VB = Microsoft.VisualBasic 'Cette inclusion nous permettre d'utiliser le namespace 'VB' pour accder aux fonctions de l'espace de noms Microsoft.VisualBasic
Imports TurboDLL.AccesModules
Imports TurboDLL
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports SuiteEntreprise.General

Partial Module Impression

    'Variables internes au module d'impression

    Private Sub CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()
        Dim strNomBase As String = "SE_PreW.accdb"
        Dim objTableCorpsSociete As DataTable
        Dim strRequeteSQL As String
        Dim strOrderBy() As String
        Dim ChampTri() As XRColumnSortOrder
        Dim strNomSociete As String
        Dim intSoCodeCourant As Integer
        Dim ligneCourante As DataRow
        Dim ligneSelection() As DataRow
        Dim strRequete As String
        Dim strNomChampTri As String
        Dim objTableDossiers As DataTable
        Dim intDosCode As Integer
        Dim strCLeTri() As String
        Dim strRequeteRib As String
        Dim objTableRib As DataTable
        Dim champ1 As String
        Dim champ2 As String
        Dim objPrelevement As Object()

        ' A Nothing strEtatSpecial means an ordinary screen. blnElementSelectionne then chooses
        ' between the detail report and the list of pending debits. Any other value goes to the
        ' Select Case below.
        If strEtatSpecial Is Nothing Then
            'Ceci sera la cas lorsque vient de l'cran de dtail
            If blnElementSelectionne Then
                ' The detail report takes no constructor arguments. Only its export options are
                ' set here.
                Rapport = New XR_PREL_PrelevementsStockDetail

                'Pas d'aperu avant l'impression,
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog

            Else
                Dim objTableDonnees As DataTable

                ' This one-element default makes objPrelevement(0) an empty string when no search
                ' panel is shown, so the list report always receives a search element.
                objPrelevement = New Object() {""}

                'Dans le cas d'un affichage gnral
                objTableDonnees = Nothing
                ' With a search panel, both the rows and the searched element come from Recherche.
                ' Otherwise the routine loads every debit of the selected company whose REP_NUM is
                ' still null, meaning it is not yet tied to a remittance number.
                If Recherche.RecherchePanelRecherchePresent = True Then
                    objTableDonnees = _
                        BaseDeDonnees.RecupererDonneesBase _
                        (Recherche.RechercheRecupererRequeteSQL, _
                         ModulePrelevement.BDD, _
                         True)

                    ' Only the first element of this array reaches the report, as its
                    ' objPrelevement(0) argument.
                    objPrelevement = Recherche.RechercheRecupererElementRecherche

                Else
                    objTableDonnees = _
                        BaseDeDonnees.RecupererDonneesBase _
                        ("SELECT * FROM PRELEVEMENT WHERE PRELEVEMENT.SOC_CODE = " & gintSocieteSelectionne & " AND PRELEVEMENT.REP_NUM IS NULL", _
                         ModulePrelevement.BDD, _
                         True)
                End If


                'On cre le rapport
                Call RecupererTriFrame2()

                'Ceci sera le cas lorsque l'utilisateur vient de l'cran de liste
                ReDim strOrderBy(2)
                ' The sort has three levels. The user's key comes first, using the direction in
                ' SensTriDevExpress, followed by two fixed tie-breakers. strOrderBy and ChampTri
                ' are index-aligned, so each name at index i is sorted in the direction at index
                ' i.
                ReDim ChampTri(2)

                ' Each case sets the two secondary keys. For example, strChampTri "PRE_REF" gives
                ' PRE_REF in the user's direction, then DEST_CODE ascending, then PRE_MONTANT
                ' descending.
                Select Case strChampTri
                    Case "PRE_MONTANT"
                        ReDim strCLeTri(2)
                        strCLeTri(0) = strChampTri
                        strCLeTri(1) = "PRE_EXECUTION"
                        strCLeTri(2) = "DEST_CODE"

                        strOrderBy(0) = strChampTri
                        strOrderBy(1) = "PRE_EXECUTION"
                        strOrderBy(2) = "DEST_CODE"

                        ' Only the primary key follows the user's chosen direction. The secondary
                        ' directions are fixed for each case.
                        ChampTri(0) = SensTriDevExpress
                        ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    Case "PRE_LIBELLE", "PRE_REF"
                        ReDim strCLeTri(2)
                        strCLeTri(0) = strChampTri
                        strCLeTri(1) = "DEST_CODE"
                        strCLeTri(2) = "PRE_MONTANT"


                        strOrderBy(0) = strChampTri
                        strOrderBy(1) = "DEST_CODE"
                        strOrderBy(2) = "PRE_MONTANT"

                        ChampTri(0) = SensTriDevExpress
                        ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                        ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                    Case "DEST_CODE", "PRE_RS"
                        ReDim strCLeTri(2)
                        strCLeTri(0) = strChampTri
                        strCLeTri(1) = "PRE_MONTANT"
                        strCLeTri(2) = "DEST_CODE"

                        strOrderBy(0) = strChampTri
                        strOrderBy(1) = "PRE_MONTANT"
                        strOrderBy(2) = "DEST_CODE"
                        ChampTri(0) = SensTriDevExpress
                        ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' Any unrecognised value, including an empty one, becomes PRE_EXECUTION.
                    ' Because strChampTri is not declared in this routine, the rewritten value is
                    ' also visible after it returns. It is also what the report receives as its
                    ' sort field.
                    Case Else
                        strChampTri = "PRE_EXECUTION"
                        ReDim strCLeTri(2)
                        strCLeTri(0) = strChampTri
                        strCLeTri(1) = "PRE_MONTANT"
                        strCLeTri(2) = "DEST_CODE"

                        strOrderBy(0) = strChampTri
                        strOrderBy(1) = "PRE_MONTANT"
                        strOrderBy(2) = "DEST_CODE"
                        ChampTri(0) = SensTriDevExpress
                        ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                End Select

                'Appel du rapport
                Rapport = New XR_PREL_PrelevementsStockListe(objTableDonnees, _
                                                                         gstrSocieteSelectionne, _
                                                                         gblnAfficherEquivalent, _
                                                                         strChampTri, _
                                                                         strSensTri, _
                                                                         objPrelevement(0), _
                                                                         strOrderBy, _
                                                                         ChampTri)

                'Pas d'aperu avant l'impression,
                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
                Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            End If
        Else
            ' Each special state builds its own report. A value not listed here leaves Rapport
            ' unchanged.
            Select Case strEtatSpecial
                    'Remise cre sur la page prparation remise
                Case "PrepRemise"
                    ' Remittance preparation prints the rows currently held by DataGrid1 instead
                    ' of querying the database, and passes an empty search element.
                    Dim objTableDonnees As DataTable

                    'Dans le cas d'un affichage gnral
                    objTableDonnees = DataGrid1.DataGridRecupererTable()

                    'On cre le rapport
                    Call RecupererTriFrame2()

                    'Ceci sera le cas lorsque l'utilisateur vient de l'cran de liste
                    ReDim strOrderBy(2)
                    ReDim ChampTri(2)

                    ' This uses the same key and direction mapping as the list branch above, so
                    ' both screens sort identically for the same strChampTri.
                    Select Case strChampTri
                        Case "PRE_MONTANT"
                            ReDim strCLeTri(2)
                            strCLeTri(0) = strChampTri
                            strCLeTri(1) = "PRE_EXECUTION"
                            strCLeTri(2) = "DEST_CODE"

                            strOrderBy(0) = strChampTri
                            strOrderBy(1) = "PRE_EXECUTION"
                            strOrderBy(2) = "DEST_CODE"

                            ChampTri(0) = SensTriDevExpress
                            ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                        Case "PRE_LIBELLE", "PRE_REF"
                            ReDim strCLeTri(2)
                            strCLeTri(0) = strChampTri
                            strCLeTri(1) = "DEST_CODE"
                            strCLeTri(2) = "PRE_MONTANT"


                            strOrderBy(0) = strChampTri
                            strOrderBy(1) = "DEST_CODE"
                            strOrderBy(2) = "PRE_MONTANT"

                            ChampTri(0) = SensTriDevExpress
                            ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                            ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending

                        Case "DEST_CODE", "PRE_RS"
                            ReDim strCLeTri(2)
                            strCLeTri(0) = strChampTri
                            strCLeTri(1) = "PRE_MONTANT"
                            strCLeTri(2) = "DEST_CODE"

                            strOrderBy(0) = strChampTri
                            strOrderBy(1) = "PRE_MONTANT"
                            strOrderBy(2) = "DEST_CODE"

                            ChampTri(0) = SensTriDevExpress
                            ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                            ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending
                    ' As in the list branch, any other field falls back to PRE_EXECUTION and
                    ' overwrites strChampTri.
                    Case Else
                        strChampTri = "PRE_EXECUTION"
                        ReDim strCLeTri(2)
                        strCLeTri(0) = strChampTri
                        strCLeTri(1) = "PRE_MONTANT"
                        strCLeTri(2) = "DEST_CODE"

                        strOrderBy(0) = strChampTri
                        strOrderBy(1) = "PRE_MONTANT"
                        strOrderBy(2) = "DEST_CODE"
                        ChampTri(0) = SensTriDevExpress
                        ChampTri(1) = DevExpress.XtraReports.UI.XRColumnSortOrder.Descending
                        ChampTri(2) = DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending

                    End Select

                    'Appel du rapport
                    Rapport = New XR_PREL_PrelevementsStockListe(objTableDonnees, _
                                                                             gstrSocieteSelectionne, _
                                                                             gblnAfficherEquivalent, _
                                                                             strChampTri, _
                                                                             strSensTri, _
                                                                             "", _
                                                                             strOrderBy, _
                                                                             ChampTri)

                    'Pas d'aperu avant l'impression,
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                    'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
                Case "PrelAExecution"
                    ' The called routine builds and configures Rapport itself, so nothing else is
                    ' done here.
                    Call CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()

                ' objTableDonnees here is not one of the locals declared under other branches,
                ' because their scope ends with their own block. It must therefore already hold
                ' the automatic debits, including SOC_CODE and SOC_NOM columns, before this
                ' routine runs.
                Case "PrelAutoEcheance"
                    'Rcupration du nom de la socit et du nombre d'chances en attente par socit
                    strRequeteSQL = "SELECT DISTINCTROW SOC_CODE, SOC_NOM " & _
                                         " FROM SOCIETE "

                    ' When restriction is on, only companies that have a domiciliation in
                    ' gstrListeComptes are kept. That value is inserted verbatim into the IN
                    ' clause, so it must already be a valid SQL list.
                    If gblnRestreindreSociete = True Then
                        strRequeteSQL = strRequeteSQL & " WHERE SOCIETE.SOC_CODE IN (SELECT DOMICILIATION_SOCIETE.SOC_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ")) "
                    End If

                    strRequeteSQL = strRequeteSQL & ";"

                    objTableCorpsSociete = _
                        BaseDeDonnees.RecupererDonneesBase _
                        (strRequeteSQL, _
                         ModuleSociete.BDD, _
                         True)

                    'Remplissage du nom de la socit
                    'Cette procdure nous permettra galement d'liminer les prlvements autos dont la socit est supprimes
                    intSoCodeCourant = 0
                    ' A current code of 0 means no company has been looked up yet. A row whose
                    ' SOC_CODE is 0 would match it and receive an empty name without any lookup.
                    strNomSociete = ""

                    ' Each row is stamped with its company name. A lookup runs only when SOC_CODE
                    ' differs from the previous row's, so rows grouped by company reuse the cached
                    ' name. For example, codes 3,3,5 cause two lookups, while 3,5,3 cause three.
                    For Each ligneCourante In objTableDonnees.Rows

                        ' The CDbl of the text form compares numerically against the cached
                        ' integer code.
                        If CDbl(ligneCourante("SOC_CODE").ToString) <> intSoCodeCourant Then
                            ' DirectCast requires the SOC_CODE value to be stored as an Integer.
                            ' Any other boxed type throws an InvalidCastException here.
                            strRequete = "SOC_CODE = " & (DirectCast(ligneCourante("SOC_CODE"), Integer)).ToString
                            strNomChampTri = "SOC_CODE"
                            ' DataTable.Select filters the company rows already loaded in memory,
                            ' so no extra database call is made for each row.
                            ligneSelection = objTableCorpsSociete.Select(strRequete, strNomChampTri, DataViewRowState.CurrentRows)

                            ' A single debit whose company no longer exists aborts the whole
                            ' report. Rapport is left as Nothing and no row after it is processed.
                            If ligneSelection.Length = 0 Then
                                'La socit n'est plus prsente dans le paramtrage de l'application, il faut donc remonter le fait qu'on ne peut pas raffecter de socit  la fin paie
                                Rapport = Nothing
                                Exit Sub

                            Else
                                intSoCodeCourant = CType(ligneCourante("SOC_CODE"), Integer)

                                ' The first match is used. A missing company was already handled
                                ' above, so index 0 exists.
                                strNomSociete = CStr(ligneSelection(0)("SOC_NOM"))

                            End If
                        End If

                        ' The name is written straight into the source table, which stays modified
                        ' after the report is built.
                        ligneCourante("SOC_NOM") = strNomSociete
                    Next

                    'Cration de l'tat
                    Rapport = New XR_PREL_PrelAutoAEcheance(objTableDonnees, _
                                                                               gintDelaiRappelPrelAuto)


                    'Pas d'aperu avant l'impression,
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                    'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog


                Case "RemisePrelevement"

                    ' intSoCodeCourant is reused here to hold the remittance number taken from the
                    ' first data row. objTableDonnees must therefore contain at least one row with
                    ' a non-null REP_NUM.
                    intSoCodeCourant = CInt(objTableDonnees.Rows(0)("REP_NUM"))
                    strRequeteSQL = "SELECT REMISE_PRELEVEMENT.DOS_CODE " & _
                                         " FROM REMISE_PRELEVEMENT " & _
                                         " WHERE REMISE_PRELEVEMENT.REP_NUM = " & intSoCodeCourant & ";"

                    'Rcupration du code dossier
                    objTableDossiers = BaseDeDonnees.RecupererDonneesBase _
                                                      (strRequeteSQL, _
                                                       ModulePrelevement.BDD, _
                                                       True)

                    ' A failed query and an empty result are checked separately. Both leave
                    ' Rapport as Nothing.
                    If objTableDossiers Is Nothing Then
                        'On sort de la selection
                        Rapport = Nothing
                        Exit Sub
                    End If

                    If objTableDossiers.Rows.Count = 0 Then
                        'On sort de la selection
                        Rapport = Nothing
                        Exit Sub
                    End If


                    ' Only the first dossier row is used, even if the remittance number matched
                    ' more than one.
                    intDosCode = CInt(objTableDossiers.Rows(0)("DOS_CODE"))

                    ' Loads the company name, the bank details, the emitter number for application
                    ' code 'GTAW' and the contact for that dossier. RIB joins four parts with
                    ' spaces using '+'. In Access, a null part makes the whole RIB null, which is
                    ' later turned into an empty string.
                    strRequeteRib = " SELECT DISTINCTROW SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+ DOMICILIATION_SOCIETE.DOS_COMPTE +' '+ DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " & _
                                     " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                                     " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                                     " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intDosCode & " AND NO_EMETTEUR.APPL_CODE = 'GTAW' ;"

                    objTableRib = New DataTable
                    objTableRib = BaseDeDonnees.RecupererDonneesBase(strRequeteRib, _
                                                                 ModuleSociete.BDD, _
                                                                 True)

                    ' OrElse short-circuits, so Rows.Count is read only on a non-null table. A
                    ' missing or empty result aborts with Rapport set to Nothing.
                    If objTableRib Is Nothing OrElse (Not objTableRib Is Nothing AndAlso objTableRib.Rows.Count = 0) Then
                        'On sort de la selection
                        Rapport = Nothing
                        Exit Sub
                    End If

                    ' gstrTriBordereaux needs at least four characters. Position 0 picks the first
                    ' field and position 2 the second: "1" gives PRE_RS, "2" gives PRE_EXECUTION,
                    ' and anything else gives PRE_MONTANT. For example, "1020" sorts by PRE_RS
                    ' then PRE_EXECUTION, both ascending.
                    champ1 = "PRE_MONTANT"
                    If gstrTriBordereaux.Substring(0, 1) = "1" Then
                        champ1 = "PRE_RS"
                    ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                        champ1 = "PRE_EXECUTION"
                    End If

                    champ2 = "PRE_MONTANT"
                    If gstrTriBordereaux.Substring(2, 1) = "1" Then
                        champ2 = "PRE_RS"
                    ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                        champ2 = "PRE_EXECUTION"
                    End If

                    ' The slip uses two sort levels, unlike the three used by the list reports.
                    ReDim strCLeTri(1)
                    strCLeTri(0) = champ1
                    strCLeTri(1) = champ2

                    ReDim strOrderBy(1)
                    ReDim ChampTri(1)

                    'Autres

                    strOrderBy(0) = champ1
                    strOrderBy(1) = champ2

                    ' Positions 1 and 3 give the directions: "0" means ascending and any other
                    ' character means descending. IIf returns Object, and Option Strict Off lets
                    ' it convert implicitly to the enum.
                    ChampTri(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
                    ChampTri(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)


                    ' Every bank and contact field is read from the first row of objTableRib, with
                    ' DBNull mapped to an empty string. The simplified-slip flag and the media
                    ' setting are passed through unchanged.
                    Rapport = New XR_PREL_RemisePrelevements(objTableDonnees, _
                                                    CStr(IIf(objTableRib.Rows(0)("SOC_NOM") Is DBNull.Value, "", objTableRib.Rows(0)("SOC_NOM"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("DOS_AGENCE") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_AGENCE"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("RIB") Is DBNull.Value, "", objTableRib.Rows(0)("RIB"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("DOS_NUMFAX") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_NUMFAX"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("DOS_EMETTEUR") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_EMETTEUR"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("CONTACT") Is DBNull.Value, "", objTableRib.Rows(0)("CONTACT"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("CTC_TEL") Is DBNull.Value, "", objTableRib.Rows(0)("CTC_TEL"))), _
                                                    CStr(IIf(objTableRib.Rows(0)("CTC_FAX") Is DBNull.Value, "", objTableRib.Rows(0)("CTC_FAX"))), _
                                                    gblnEditerBordereauSimplifie, _
                                                    gintMediaUtilise, _
                                                    strOrderBy, _
                                                    ChampTri)


                    'Pas d'aperu avant l'impression,
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                    'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
                    Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog


            End Select

        End If

    End Sub

    ''' <summary>
    ''' Fonction ralise pour l'impression des tats du prlvement en historique
    ''' </summary>
    Private Sub CreerReportDocumentPREL_HISTORIQUE()

        Dim intDosCode As Integer
        Dim strNomBase As String = "SE_PreW.accdb"

        ' Without a special state, this routine prints the remittance identified by
        ' gintIdElementSelectionne. Special states are handled further down.
        If strEtatSpecial Is Nothing Then

            ' Loads every debit attached to the selected remittance number.
            Dim strRequete As String = "SELECT PRELEVEMENT.* FROM PRELEVEMENT WHERE REP_NUM = " & gintIdElementSelectionne & ";"
            Dim ObjTableDonneesPrel As DataTable
            Dim strRequeteSQLDos As String
            Dim objTableDossiers As DataTable
            Dim strRequeteRib As String
            Dim objTableRib As DataTable


            ObjTableDonneesPrel = New DataTable
            ObjTableDonneesPrel = Nothing

            ObjTableDonneesPrel = _
                BaseDeDonnees.RecupererDonneesBase _
                (strRequete, _
                 ModulePrelevement.BDD, _
                 True)

            ' A missing or empty debit list stops here with Rapport set to Nothing, before the
            ' grid or the bank details are read.
            If ObjTableDonneesPrel Is Nothing OrElse (Not ObjTableDonneesPrel Is Nothing AndAlso ObjTableDonneesPrel.Rows.Count = 0) Then
                'On sort de la selection
                Rapport = Nothing
                Exit Sub
            End If

            Dim ligneCourante As DataRow
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView

            ' The header fields REP_DATE, PRE_MONTANT, NB_PRELEVEMENTS, TYP_CODE and REP_REFERENCE
            ' come from the row selected in DataGrid1. The grid therefore needs a selected row
            ' that carries those columns.
            gridView = DataGrid1.DatagridRecupererView()
            ligneCourante = DataGrid1.DataGridRecupererLigneSelectionnee(gridView)

            'Rcupration du code dossier
            strRequeteSQLDos = "SELECT REMISE_PRELEVEMENT.DOS_CODE " & _
                                 " FROM REMISE_PRELEVEMENT " & _
                                 " WHERE REMISE_PRELEVEMENT.REP_NUM = " & gintIdElementSelectionne & ";"

            'Rcupration du code dossier
            objTableDossiers = BaseDeDonnees.RecupererDonneesBase _
                                              (strRequeteSQLDos, _
                                               ModulePrelevement.BDD, _
                                               True)

            ' The first dossier row is read directly, so the REMISE_PRELEVEMENT lookup must return
            ' at least one row for this remittance.
            intDosCode = CInt(objTableDossiers.Rows(0)("DOS_CODE"))

            ' This is the same bank-detail query as the remittance slip, keyed on the dossier code
            ' just read.
            strRequeteRib = " SELECT DISTINCTROW SOCIETE.SOC_NOM, DOMICILIATION_SOCIETE.DOS_CB +' '+DOMICILIATION_SOCIETE.DOS_CG +' '+ DOMICILIATION_SOCIETE.DOS_COMPTE +' '+ DOMICILIATION_SOCIETE.DOS_CLERIB AS RIB, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_NUMFAX, NO_EMETTEUR.DOS_EMETTEUR, " & _
                                 " CONTACT.CTC_NOM AS CONTACT, CONTACT.CTC_TEL, CONTACT.CTC_FAX " & _
                                 " FROM ((SOCIETE LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) INNER JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) INNER JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " &
                                 " WHERE DOMICILIATION_SOCIETE.DOS_CODE =  " & intDosCode & " AND NO_EMETTEUR.APPL_CODE = 'GTAW' ;"

            objTableRib = New DataTable
            objTableRib = BaseDeDonnees.RecupererDonneesBase(strRequeteRib, _
                                                             ModuleSociete.BDD, _
                                                             True)

            ' A missing or empty result leaves Rapport as Nothing.
            If objTableRib Is Nothing OrElse (Not objTableRib Is Nothing AndAlso objTableRib.Rows.Count = 0) Then
                'On sort de la selection
                Rapport = Nothing
                Exit Sub
            End If

            ' The decoding matches the remittance branch: characters 0 and 2 choose PRE_RS ("1"),
            ' PRE_EXECUTION ("2") or PRE_MONTANT, and characters 1 and 3 choose the directions.
            Dim champ1 As String = "PRE_MONTANT"
            If gstrTriBordereaux.Substring(0, 1) = "1" Then
                champ1 = "PRE_RS"
            ElseIf gstrTriBordereaux.Substring(0, 1) = "2" Then
                champ1 = "PRE_EXECUTION"
            End If

            Dim champ2 As String = "PRE_MONTANT"
            If gstrTriBordereaux.Substring(2, 1) = "1" Then
                champ2 = "PRE_RS"
            ElseIf gstrTriBordereaux.Substring(2, 1) = "2" Then
                champ2 = "PRE_EXECUTION"
            End If

            Dim strCLeTri() As String = New String() {champ1, champ2}
            Dim strOrderBy() As String
            Dim ChampTri() As XRColumnSortOrder

            ReDim strOrderBy(1)
            ReDim ChampTri(1)

            'Autres

            strOrderBy(0) = champ1
            strOrderBy(1) = champ2

            ' Any character other than "0" gives a descending sort.
            ChampTri(0) = IIf(gstrTriBordereaux.Substring(1, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)
            ChampTri(1) = IIf(gstrTriBordereaux.Substring(3, 1) = "0", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending, DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)

            ' The execution date stays empty when REP_DATE is null. Otherwise it is formatted as a
            ' short date in the current culture.
            Dim strDateExecution As String = ""

            If Not ligneCourante.Item("REP_DATE") Is DBNull.Value Then
                strDateExecution = (CDate(ligneCourante.Item("REP_DATE"))).ToShortDateString()
            End If

            'Impression
            Rapport = New XR_PREL_Historique(ObjTableDonneesPrel, _
                        CStr(IIf(objTableRib.Rows(0)("SOC_NOM") Is DBNull.Value, "", objTableRib.Rows(0)("SOC_NOM"))), _
                        CStr(IIf(objTableRib.Rows(0)("DOS_AGENCE") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_AGENCE"))), _
                        CStr(IIf(objTableRib.Rows(0)("RIB") Is DBNull.Value, "", objTableRib.Rows(0)("RIB"))), _
                        CStr(IIf(objTableRib.Rows(0)("DOS_NUMFAX") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_NUMFAX"))), _
                        CStr(IIf(objTableRib.Rows(0)("DOS_EMETTEUR") Is DBNull.Value, "", objTableRib.Rows(0)("DOS_EMETTEUR"))), _
                        CStr(IIf(objTableRib.Rows(0)("CONTACT") Is DBNull.Value, "", objTableRib.Rows(0)("CONTACT"))), _
                        CStr(IIf(objTableRib.Rows(0)("CTC_TEL") Is DBNull.Value, "", objTableRib.Rows(0)("CTC_TEL"))), _
                        CStr(IIf(objTableRib.Rows(0)("CTC_FAX") Is DBNull.Value, "", objTableRib.Rows(0)("CTC_FAX"))), _
                        gblnEditerBordereauSimplifie, _
                        CStr(IIf(ligneCourante("PRE_MONTANT") Is DBNull.Value, 0, ligneCourante("PRE_MONTANT"))), _
                        CStr(IIf(ligneCourante("NB_PRELEVEMENTS") Is DBNull.Value, "", ligneCourante("NB_PRELEVEMENTS"))), _
                        CStr(IIf(ligneCourante("TYP_CODE") Is DBNull.Value, "", ligneCourante("TYP_CODE"))), _
                        CStr(IIf(ligneCourante("REP_REFERENCE") Is DBNull.Value, "", ligneCourante("REP_REFERENCE"))), _
                        gintMediaUtilise, _
                        strDateExecution, _
                        strOrderBy, _
                        ChampTri)

            'Pas d'aperu avant l'impression,
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

            'Ne pas sauvegarder en fichier PDF par dfaut (le paramtrage par dfaut entraine un refus d'accs au fichier)
            Rapport.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
        Else
            ' Only two special states are handled, and any other value leaves Rapport unchanged.
            ' "PrelAutoEcheance" goes to the pending-debit routine, whose own Select Case builds
            ' the automatic-debit due report.
            Select Case strEtatSpecial
                Case "PrelAExecution"
                    Call CreerReportDocumentPREL_ARRIVANT_A_EXECUTION()

                Case "PrelAutoEcheance"
                    Call CreerReportDocumentPREL_PRELEVEMENT_EN_ATTENTE()

            End Select

        End If

    End Sub

End Module
