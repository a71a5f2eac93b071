' Fills two DevExpress grids for SEPA direct debits. The first routine turns each destination row
' returned by a query into the debits due up to a limit date. The second lists the banks that have
' a BIC, with their country label. Both follow the same pattern: they load rows from the database
' and append them to the table behind the grid's DataView, with blnGrilleEnCoursDeChargement
' raised and data loading suspended. They then show the empty-grid panel or restore the selection
' held in gintIdElementSelectionne, and finally write the count to the status bar.
' gintIdElementSelectionne is read to find the row to refocus and is then overwritten with the
' focused row's key.
Imports TurboDLL
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Data.SqlClient


Partial Module DataGrid1

    '==========================================================================
    '           PRELEVEMENTS SEPA
    '==========================================================================

    ''' <summary>
    ''' Remplit ou rafraîchit l'affichage de la grille avec les destinataires pour lesquels on va générer automatiquement un prélèvement SEPA
    ''' </summary>
    ''' <param name="strRequeteSQL">si la requete SQL et spécifiée elle sera utilisée pour récupérer les données, sinon ce sont les données passées au DataTable DataTableGrid qui seront utilisées </param>
    ''' <remarks></remarks>
    Public Sub DatagridRemplirRafraichirDatagridSDD_GENERATION_AUTOMATIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        ' on vient interdire la masquage de colonnes
        gvFrame2SDDgeneauto.OptionsCustomization.AllowQuickHideColumns = False

        ' blnSelectionTrouvee and lSelectionProchainRepere record whether, and at which table
        ' position, the previously selected DD_NUM reappears among the generated rows.
        Dim blnSelectionTrouvee As Boolean = False
        Dim dtb, dtb_clean As DataTable
        Dim dri, dre As DataRow

        Dim intNumDateRemise, intCompteurEcheance As Integer
        Dim strTexte As String
        ' Index 0 counts the generated debit rows and index 1 sums their amounts, both for the
        ' status bar text.
        Dim dblTotalItems(1) As Double
        Dim lSelectionProchainRepere As Integer

        Dim Tuples(1) As Object

        Dim dDateFinExecution As Date
        Dim dDateDebutExecution As Date
        Dim dateDernierPrelevement As Date

        Dim lNbAvp, lPeriodiciteNbMois As Integer

        Dim lDecalage As Integer

        dblTotalItems(0) = 0
        dblTotalItems(1) = 0

        lSelectionProchainRepere = 0

        dtb = New DataTable
        intCompteurEcheance = 0


        blnSelectionTrouvee = False
        Dim dt_mandats As DataTable
        ' Mandate lookup with one row per destination and bank-detail pair. Through the left join,
        ' MANDAT_REF is empty when no mandate is linked; it is used below to choose among
        ' duplicate query rows.
        dt_mandats = BaseDeDonnees.RecupererDonneesBase("SELECT ID_DEST, DEST_REPERE, REPERE_DESTINATAIRE.DOD_CODE, REPERE_DESTINATAIRE.ID_MANDAT, MANDAT_REF FROM (REPERE_DESTINATAIRE LEFT JOIN MANDAT ON REPERE_DESTINATAIRE.ID_MANDAT = MANDAT.ID_MANDAT)", AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, Nothing, -1, Nothing, Nothing)

        ' Without a query, dtb stays an empty table with no columns, so nothing is deduplicated or
        ' generated.
        If Not strRequeteSQL = Nothing Then
            'on récupère les données avec ces champs par toujours stockés dans la BDD'
            dtb = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        End If


        ' Copy followed by Clear gives an empty table with dtb's schema to receive the rows that
        ' are kept.
        dtb_clean = dtb.Copy
        dtb_clean.Clear()

        Dim mande_a_traiter As New List(Of String)
        Dim mande_a_traiter_infos As String

        ' Keeps at most one row per DEST_CODE, DEST_REPERE and DOD_CODE key. When dt_mandats gives
        ' a mandate reference, only a row carrying that same MANDAT_REF is kept. A row with
        ' another reference is skipped without claiming the key, so a later matching row can still
        ' be kept. Without a reference, the first row seen for the key wins.
        For Each ligne As DataRow In dtb.Rows
            Dim info As New System.Text.StringBuilder
            info.Append(ligne("DEST_CODE").ToString())
            info.Append("###")
            info.Append(ligne("DEST_REPERE").ToString())
            info.Append("###")
            info.Append(ligne("DOD_CODE").ToString())
            Dim mandat_ref_ligne As String = String.Empty
            ' Single quotes in DEST_REPERE are doubled so the filter expression stays valid;
            ' DOD_CODE and ID_DEST are inserted unquoted, so they are expected to be numeric.
            Dim search As DataRow() = dt_mandats.Select("DEST_REPERE = '" + ligne("DEST_REPERE").ToString().Replace("'", "''") + "' AND DOD_CODE = " + ligne("DOD_CODE").ToString() + " AND ID_DEST = " + ligne("ID_DEST").ToString())
            If (Not search Is Nothing AndAlso search.Length > 0) Then
                mandat_ref_ligne = search(0)("MANDAT_REF").ToString()
            End If
            mande_a_traiter_infos = info.ToString
            If Not mande_a_traiter.Contains(mande_a_traiter_infos) Then
                If mandat_ref_ligne <> String.Empty Then
                    If mandat_ref_ligne = ligne("MANDAT_REF").ToString() Then
                        dtb_clean.ImportRow(ligne)
                        mande_a_traiter.Add(mande_a_traiter_infos)
                    End If
                Else
                    dtb_clean.ImportRow(ligne)
                    mande_a_traiter.Add(mande_a_traiter_infos)
                End If
            End If
        Next

        dtb = dtb_clean.Copy


        ' Tuples(0) carries the search limit date, which is converted with CDate below unless
        ' automatic generation at startup is on.
        Tuples = RechercheRecupererElementRecherche()


        ' This block only runs when DataTableGrid is set; this method reads it but does not assign
        ' it.
        If Not DataTableGrid Is Nothing Then

            Dim dateLimiteGeneration As Date

            ' For example, a startup on 10/03 gives a limit of 10/04.
            If gblnFaireGenerationAutoAuDemarrage Then
                ' mettre par défaut 1 mois
                dateLimiteGeneration = Today.AddMonths(1)
            Else
                dateLimiteGeneration = CDate(Tuples(0))
            End If

            Dim dateProchainePrelevementSaisi As Date
            Dim dateDernierPrelevementSaisi As Date
            Dim topDatePrevue As Boolean
            Dim i_nb_avp As Integer
            dateDernierPrelevementSaisi = Nothing
            topDatePrevue = False
            i_nb_avp = 0
            intNumDateRemise = 0

            Dim dtReq As DataTable
            dtReq = New DataTable
            Dim strReq As String
            Dim dvGridSocietes As DataView

            Dim i_dd_periodicite As Integer
            Dim i_nb_rlz As Integer

            ' Company names are looked up by SOC_CODE through a DataView sorted on that column,
            ' which Find requires.
            strReq = "SELECT Societe.SOC_NOM, Societe.SOC_CODE FROM Societe;"
            dtReq = BaseDeDonnees.RecupererDonneesBase(strReq, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            dvGridSocietes = New DataView(dtReq)
            dvGridSocietes.Sort = "SOC_CODE"


            For Each dri In dtb.Rows

                topDatePrevue = False

                ' A null end or start date becomes the default Date value, which the tests below
                ' compare against Nothing to mean not set.
                If dri("DEST_FIN_AVP") IsNot DBNull.Value Then
                    dDateFinExecution = CType(dri("DEST_FIN_AVP"), DateTime)
                Else
                    dDateFinExecution = Nothing
                End If


                If dri("DEST_PREMIER_AVP") IsNot DBNull.Value Then
                    dDateDebutExecution = CType(dri("DEST_PREMIER_AVP"), DateTime)
                Else
                    dDateDebutExecution = Nothing
                End If

                ' This period in months is the divisor in every occurrence count below.
                lPeriodiciteNbMois = CInt(dri("DEST_PERIODICITE"))


                'Nombre d'écheance programmée'
                If dri("DEST_NB_AVP") IsNot DBNull.Value Then
                    ' A null or zero count means the schedule is not bounded by a number of
                    ' debits.
                    If CInt(dri("DEST_NB_AVP")) <> 0 Then
                        lNbAvp = CInt(dri("DEST_NB_AVP"))
                    Else
                        lNbAvp = 0
                    End If
                Else
                    lNbAvp = 0
                End If

                'Date du dernier echeance réalisée'
                If dri("DEST_TOP_DATE") IsNot DBNull.Value Then
                    ' DateDiff with DateInterval.Month counts calendar month boundaries and
                    ' ignores the day, so the recorded date is snapped back onto the schedule.
                    ' Example: start 15/01, period 3, top date 10/05 gives 4 months; 4/3 truncated
                    ' is 1, so the last debit is taken as 15/04.
                    dateDernierPrelevement = CType(dri("DEST_TOP_DATE"), DateTime)
                    'Calcul dernier prélèvement'
                    'en incrémantant à partir du premier prélèvement
                    dateDernierPrelevement = dDateDebutExecution.AddMonths(Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dateDernierPrelevement) / lPeriodiciteNbMois) * lPeriodiciteNbMois)
                    ' A top date well before the start snaps to a date before it and is treated as
                    ' no debit done. For example, with period 3, a date four months earlier gives
                    ' Fix(-4/3) = -1, that is three months before the start.
                    If dateDernierPrelevement < dDateDebutExecution Then
                        dateDernierPrelevement = Nothing
                    End If
                Else
                    dateDernierPrelevement = Nothing
                End If


                ' topDatePrevue marks a destination with nothing to generate. It is set here when
                ' the limit falls in a calendar month before the start month; a limit in the start
                ' month counts as 1 month and is not skipped.
                If CInt(Fix(IIf(DateDiff(DateInterval.Month, dDateDebutExecution, dateLimiteGeneration) = 0, 1, DateDiff(DateInterval.Month, dDateDebutExecution, dateLimiteGeneration)))) < 0 Then
                    topDatePrevue = True
                End If

                ' Nothing is due either when the limit is not in a later month than the last
                ' debit.
                If dateDernierPrelevement <> Nothing Then
                    If DateDiff(DateInterval.Month, dateDernierPrelevement, dateLimiteGeneration) <= 0 Then
                        topDatePrevue = True
                    End If
                End If


                ' Schedule bounded by an end date. i_nb_avp is the last loop index, so the loop
                ' below produces i_nb_avp + 1 rows, capped so that done plus generated never
                ' exceeds the occurrences between start and end.
                If dDateFinExecution <> Nothing And topDatePrevue = False Then
                    If dateDernierPrelevement <> Nothing Then
                        'Il faut que j'enlève le nombre de prélèvements réalisés si il y a'
                        i_dd_periodicite = Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dDateFinExecution) / lPeriodiciteNbMois) + 1
                        ' Example: monthly from January to December gives 12 occurrences; with the
                        ' last debit in March, 3 are done. A limit in August gives floor(5 - 1) =
                        ' 4, so 5 rows from April to August; a distant limit is capped at 12 - 3 -
                        ' 1 = 8, so 9 rows up to December.
                        i_nb_rlz = Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dateDernierPrelevement) / lPeriodiciteNbMois) + 1
                        ' The -1 is needed because the first generated row is the one after the
                        ' last debit. A negative result, e.g. period 3 and a limit one month later
                        ' giving floor(1/3 - 1) = -1, makes the loop run zero times.
                        i_nb_avp = Math.Floor((DateDiff(DateInterval.Month, dateDernierPrelevement, dateLimiteGeneration) / lPeriodiciteNbMois) - 1)
                        If i_nb_rlz + i_nb_avp > i_dd_periodicite - 1 Then
                            i_nb_avp = i_dd_periodicite - i_nb_rlz - 1
                        End If
                    Else
                        ' With no debit done yet, the first row is the start date itself. For
                        ' example, start January, limit April, monthly gives 3, so 4 rows from
                        ' January to April.
                        i_nb_avp = Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dateLimiteGeneration) / lPeriodiciteNbMois)
                        If i_nb_avp > Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dDateFinExecution) / lPeriodiciteNbMois) Then
                            i_nb_avp = Fix(DateDiff(DateInterval.Month, dDateDebutExecution, dDateFinExecution) / lPeriodiciteNbMois)
                        End If

                    End If
                End If

                'Cas où il n y a aucun lancessionnement programmé'
                If dDateFinExecution = Nothing And lNbAvp = 0 And topDatePrevue = False Then
                    If dateDernierPrelevement <> Nothing Then
                        i_nb_avp = Math.Floor((DateDiff(DateInterval.Month, dateDernierPrelevement, dateLimiteGeneration) / lPeriodiciteNbMois) - 1)
                    Else
                        i_nb_avp = Fix((DateDiff(DateInterval.Month, dDateDebutExecution, dateLimiteGeneration) / lPeriodiciteNbMois))

                    End If

                End If

                ' Bounded by a count of debits and no end date; when an end date is also set, only
                ' the end-date branch above applies.
                If dDateFinExecution = Nothing And lNbAvp <> 0 And lNbAvp <> 0 And topDatePrevue = False Then
                    If dateDernierPrelevement <> Nothing Then
                        'COMPTE DES prelevement déjà réalisés'
                        'lDecalage=1 ==> date de la prochaine echeance'

                        lDecalage = Fix((DateDiff(DateInterval.Month, dDateDebutExecution, dateDernierPrelevement) / lPeriodiciteNbMois) + 1)
                        i_nb_avp = Math.Floor((DateDiff(DateInterval.Month, dateDernierPrelevement, dateLimiteGeneration) / lPeriodiciteNbMois) - 1)
                        If i_nb_avp + lDecalage > lNbAvp - 1 Then
                            i_nb_avp = lNbAvp - 1 - lDecalage
                        End If
                    Else
                        i_nb_avp = Fix((DateDiff(DateInterval.Month, dDateDebutExecution, dateLimiteGeneration) / lPeriodiciteNbMois))
                        ' Without a debit done, this cap leaves at most lNbAvp rows.
                        If i_nb_avp > lNbAvp - 1 Then
                            i_nb_avp = lNbAvp - 1
                        End If
                    End If
                End If

                'Création des écheances planififiés'
                Dim DateBoucleDebut As Date
                Dim blnLigneVide As Boolean = False
                Dim strPeriodiciteLabel As String
                Dim lIndex As Integer

                'prochain lancessionnement : 
                'Date du dernier prélèvement + PeriodiciteNbMois
                If dateDernierPrelevement <> Nothing Then
                    DateBoucleDebut = dateDernierPrelevement.AddMonths(lPeriodiciteNbMois)
                Else
                    DateBoucleDebut = dDateDebutExecution
                End If

                ' AddMonths clamps the day to the month's length, so the day is realigned on the
                ' start day, still clamped. Example: start 31/01, period 3, last debit snapped to
                ' 30/04; the next date 30/05 is moved to 31/05.
                If DateBoucleDebut.Day <> dDateDebutExecution.Day Then
                    DateBoucleDebut = New DateTime(DateBoucleDebut.Year, DateBoucleDebut.Month, Math.Min(DateTime.DaysInMonth(DateBoucleDebut.Year, DateBoucleDebut.Month), dDateDebutExecution.Day))
                End If
                dateProchainePrelevementSaisi = DateBoucleDebut

                If topDatePrevue = False Then

                    ' strPeriodiciteLabel carries the company name into SOC_NOM. It is "Non
                    ' disponible" when the company table is empty and stays empty when the code is
                    ' not found.
                    strPeriodiciteLabel = ""
                    lIndex = -1

                    If dtReq.Rows.Count <> 0 Then
                        lIndex = dvGridSocietes.Find(dri("SOC_CODE"))

                        If lIndex <> -1 Then
                            strPeriodiciteLabel = CStr(dvGridSocietes(lIndex)("SOC_NOM"))
                        End If
                    Else
                        strPeriodiciteLabel = "Non disponible"
                    End If

                    ' BeginLoadData is called for each destination that produces rows, while
                    ' EndLoadData is called once after the outer loop.
                    TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.BeginLoadData()

                    'on invalide l'update de la cellue
                    blnGrilleEnCoursDeChargement = True

                    ' Each iteration adds one debit row. Rows are appended to the table behind the
                    ' grid's DataView, which this method does not clear first.
                    For intCompteurEcheance = 0 To i_nb_avp
                        dre = TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.NewRow()

                        dblTotalItems(0) = dblTotalItems(0) + 1
                        ' DD_NUM numbers the rows consecutively across all destinations, starting
                        ' at 0, and is the key used to restore the selection.
                        dre("DD_NUM") = intNumDateRemise
                        dre("IMAGE") = 0
                        dre("SOC_NOM") = strPeriodiciteLabel
                        dre("DEST_CODE") = dri("DEST_CODE")
                        dre("DD_RS") = dri("DEST_RS")
                        dre("DD_EXECUTION") = dateProchainePrelevementSaisi
                        dre("DD_MONTANT") = dri("DEST_MONTANT")
                        dre("DD_REPERE") = dri("DEST_REPERE")
                        dre("DD_AGENCE") = dri("DOD_AGENCE")
                        dre("DD_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(dri("DOD_IBAN")), 1, "FR")
                        dre("DD_IBAN") = dri("DOD_IBAN")
                        dre("ID_DEST") = dri("ID_DEST")
                        dre("DD_AD1") = dri("DEST_AD1")
                        dre("DD_AD2") = dri("DEST_AD2")
                        dre("SOC_CODE") = dri("SOC_CODE")
                        dre("DOD_CODE") = dri("DOD_CODE")
                        dre("DD_DEST_MAIL") = dri("DEST_MAIL")
                        dre("DD_DEST_REF") = dri("DEST_REF")
                        dre("DD_REF_ID") = dri("DEST_REF_ID")
                        dre("DD_BQE_NOM") = dri("BQE_NOM")
                        dre("DD_DEST_CODEPAYS") = dri("DEST_CODEPAYS")
                        dre("DD_RI") = dri("DEST_RI")
                        dre("DD_BQE_BIC") = dri("BQE_BIC")
                        dre("DD_BQE_CODEPAYS") = dri("BQE_CODEPAYS")
                        dre("ID_BANQUE") = dri("ID_BANQUE")
                        dre("DD_ECO") = dri("DEST_ECO")
                        dre("DD_CODEPAYS_BDF") = dri("DEST_CODEPAYS_BDF")
                        dre("DD_MANDAT_REF") = dri("MANDAT_REF")
                        dre("DD_ETAT_MANDAT") = dri("ETAT_MANDAT")
                        dre("DD_MANDAT_DATE_SIGN") = dri("MANDAT_DATE_SIGN")
                        dre("DD_DEST_TYPE_JURIDIQUE") = dri("DEST_TYPE_JURIDIQUE")
                        dre("DD_MIGRATION") = dri("MIGRATION")
                        dre("DD_MIGRATION_EFFECTUEE") = dri("MIGRATION_EFFECTUEE")
                        dre("MANDAT_ICS") = dri("MANDAT_ICS")

                        dblTotalItems(1) = dblTotalItems(1) + CType(dri("DEST_MONTANT"), Double)
                        intNumDateRemise = intNumDateRemise + 1
                        TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.Rows.Add(dre)
                        ' Each date is computed from DateBoucleDebut rather than from the previous
                        ' date, so a clamped month end does not carry forward. From 31/05 monthly,
                        ' the dates run 31/05, 30/06, 31/07.
                        dateProchainePrelevementSaisi = DateBoucleDebut.AddMonths(lPeriodiciteNbMois * (intCompteurEcheance + 1))

                        'On sélectionne la ligne précédemment créée'
                        If CType(dre("DD_NUM"), Integer) = gintIdElementSelectionne Then

                            ' IndexOf gives the row's position in the table, which GetRowHandle
                            ' later turns into a grid handle.
                            lSelectionProchainRepere = TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.Rows.IndexOf(dre)
                            blnSelectionTrouvee = True
                        End If

                    Next intCompteurEcheance


                End If

            Next

            TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.EndLoadData()

            'on valide  l'update de la cellue'
            blnGrilleEnCoursDeChargement = False

        End If


        ' With no rows, the selection is reset to -1, remittance creation is disabled and the
        ' method returns before the totals text is built.
        If TryCast(gcFrame2SDDGeneAuto.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDDGeneAuto, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1

            Toolbar1.ToolbarActiverBouton("CREER_REMISE", False)

            ' On affiche le message Aucun élément sélectionné
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2SDDGeneAuto, "Aucun élément sélectionné.", True)

            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDgeneauto)
            Else
                If blnSelectionTrouvee Then
                    ' Focus and selection move to the row whose DD_NUM matched; if no row matched,
                    ' the grid keeps its current focus.
                    gvFrame2SDDgeneauto.FocusedRowHandle = gvFrame2SDDgeneauto.GetRowHandle(lSelectionProchainRepere)
                    gvFrame2SDDgeneauto.SelectRow(gvFrame2SDDgeneauto.GetRowHandle(lSelectionProchainRepere))
                End If
            End If

            ' The focused row's DD_NUM becomes the remembered selection for the next refresh.
            gintIdElementSelectionne = CInt(gvFrame2SDDgeneauto.GetFocusedRowCellValue("DD_NUM"))
        End If

        ' The totals cover only the rows generated in this call, not rows the table held before.
        strTexte = CStr(dblTotalItems(0)) + " " + TurboDLL.General.Traduire("prélèvement(s) SEPA en attente pour un montant total de") + " " + TurboDLL.General.FormaterMontant(dblTotalItems(1), 2) + " EUR. "

        If gblnAfficherEquivalent Then
            ' The franc equivalent multiplies the euro total by ValeurEuro.
            strTexte = strTexte + TurboDLL.General.Traduire("Equivalent à") + " " + TurboDLL.General.FormaterMontant(dblTotalItems(1) * ValeurEuro, 2) + " FRF."
        End If

        'On affiche le nombre d'enregistrement'
        StatusBar.StatusBarChangerTexte(strTexte, System.Drawing.Brushes.Black, Nothing, False, False)

    End Sub


    ''' <summary>
    ''' Lists banks for the SEPA module with the label of their country, restores the selected
    ''' ID_BANQUE and enables remittance preparation.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnSelectionTrouvee As Boolean = False
        Dim DataTable1 As DataTable
        Dim DataView1 As DataView
        Dim dri As DataRow

        Dim strTexte As String
        Dim dblTotalItems(1) As Double

        dblTotalItems(0) = 0
        dblTotalItems(1) = 0
        Dim intIndex As Integer = 0
        Dim intIdCodePaysTmp As Integer = -1
        Dim lSelectionProchainRepere As Integer = 0
        blnSelectionTrouvee = False

        ' By default, only banks with a non-empty, non-null BIC are listed, sorted by name.
        If strRequeteSQL = Nothing Then
            strRequeteSQL = "SELECT * FROM BANQUE WHERE BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL ORDER BY BANQUE.BQE_NOM;"
        End If

        'on récupère les données
        'on récupère les données avec ces champs par toujours stockés dans la BDD'
        If strRequeteSQL = Nothing Then
            ' Both branches issue the same call, so DataTableGrid is loaded from strRequeteSQL
            ' either way.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        strRequeteSQL = "SELECT * FROM CODE_PAYS;"
        ' Country labels come from CODE_PAYS in another database. The view is sorted on FOR_CODE
        ' so Find can match BQE_CODEPAYS.
        DataTable1 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        DataView1 = New DataView(DataTable1)
        DataView1.Sort = "FOR_CODE"

        If Not DataTableGrid Is Nothing Then

            'On diminue le temps de rafraichissement de la grille.'
            TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.BeginLoadData()

            'on invalide l'update de la cellue
            blnGrilleEnCoursDeChargement = True

            For Each dri In DataTableGrid.Rows
                Dim drb As DataRow = TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.NewRow()
                drb("ID_BANQUE") = dri("ID_BANQUE") 'Non affiché
                drb("IMAGE") = 0
                drb("BQE_NOM") = dri("BQE_NOM")
                drb("BQE_CODEPAYS") = dri("BQE_CODEPAYS")
                drb("BQE_BIC") = dri("BQE_BIC")

                'Récupération du libellé du pays
                intIndex = DataView1.Find(dri("BQE_CODEPAYS"))
                ' When the country code is not found, BQE_PAYS is left unset.
                If intIndex <> -1 Then
                    drb("BQE_PAYS") = DataView1(intIndex)("FOR_LIBELLE")
                End If

                TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.Rows.Add(drb)

                'On sélectionne la ligne précédemment créée'
                If CType(drb("ID_BANQUE"), Integer) = gintIdElementSelectionne Then

                    ' The table position is kept so the matching row can be refocused after
                    ' loading.
                    lSelectionProchainRepere = TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.Rows.IndexOf(drb)
                    blnSelectionTrouvee = True
                End If

            Next

            TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.EndLoadData()

            'On valide l'update de la cellue'
            blnGrilleEnCoursDeChargement = False

        End If

        ' As in the routine above, an empty grid clears the selection and returns early, so the
        ' toolbar button and the details are left untouched.
        If TryCast(gcFrame2SDDBanques.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDDBanques, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            ' On affiche le message Aucun élément sélectionné
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2SDDBanques, "Aucun élément sélectionné.", True)

        End If

        If gintIdElementSelectionne = -1 Then
            'Sélectionne la première ligne du grid. (FocusedRowhandle et SelectRow(0)
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SDDBanques)
        Else
            'Si l'ID doit être sélectionnée, et qu'il existe dans le grid.
            If blnSelectionTrouvee Then
                gvFrame2SDDBanques.FocusedRowHandle = gvFrame2SDDBanques.GetRowHandle(lSelectionProchainRepere)
                gvFrame2SDDBanques.SelectRow(gvFrame2SDDBanques.GetRowHandle(lSelectionProchainRepere))
            End If
        End If

        ' The focused row's ID_BANQUE becomes the remembered selection for the next refresh.
        gintIdElementSelectionne = CInt(gvFrame2SDDBanques.GetFocusedRowCellValue("ID_BANQUE"))

        'On affiche le nombre d'enregistrement'
        strTexte = DataViewGrid.Table.Rows.Count & " " & TurboDLL.General.Traduire("banque(s).")
        ' The count in strTexte is read from DataViewGrid's table rather than from DataTableGrid
        ' or the rows added here.
        StatusBar.StatusBarChangerTexte(strTexte, System.Drawing.Brushes.Black, Nothing, False, False)
        ' Remittance preparation is enabled only when the grid has rows, and the details are
        ' updated afterwards.
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)
        'On modifie le détail avec les infos de la grille
        Details.DetailMAJDetail()
    End Sub


End Module
