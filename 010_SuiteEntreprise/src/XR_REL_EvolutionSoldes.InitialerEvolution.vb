' Prepares the balance-evolution report by building one in-memory table with a header row per
' selected account or group, followed by one row per day. Each account's stored balances are
' summed into those daily rows, multiplied by a currency rate when the multi-currency option is
' set, and days before the start of the displayed range are then removed. The finished table is
' left in viewDataView and drFiltre, and the title, labels, band visibility and repeat counts are
' set from the same data. The method reads form members such as DataGrid1, Recherche, dateDebut,
' dateFin and blnAfficherUniquementSoldesConnus, which must hold the current selection, and it
' resets the date and line counters to zero.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports DevExpress.XtraCharts

Partial Public Class XR_REL_EvolutionSoldes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Déclaration de la DataRow du Filtre

    'Compteur de ligne

#Region " Fonctions du Bandeau Statistique "

    ''' <summary>
    ''' Needs at least one selected code, because arrDosCode(0) is read without a check. Every later
    ''' step reads or appends to the same dtSoldes table, so the order of the steps matters.
    ''' </summary>
    Public Sub InitialerEvolution()

        Dim arrDosCode() As Integer = DataGrid1.DataGridRecupererCompteSelectionneTabTresoGene()
        ' Entry 12 is read as a Boolean switch and entry 5 is compared to "Multi Devise"; the
        ' multi-currency path is taken only when both hold.
        Dim arrElementRecherche() As Object = Recherche.RechercheRecupererElementRecherche()

        'Création de la table des soldes
        Dim dtSoldes As New DataTable

        Dim i As Integer = 0

        Dim intNombreLigneExec As Integer = 0

        Dim strSelect As String = ""

        Dim drNewRow As DataRow

        'Date de Minimum des soldes à calculer sera toujours 1 jours avant la Date Minimum par rapport aux comptes et aux banques sélectionnées.

        'Date Minimum des soldes à calculer
        strSelect = "SELECT Min(DATE_COMPTABLE) AS DATE_MIN FROM TRESO_GENERALE " & _
                            "WHERE DOS_CODE IN (" & CStr(arrDosCode(0))
        ' The IN list starts with the first code and appends the others with commas, so codes 4, 7
        ' and 9 give "IN (4, 7, 9)".
        If arrDosCode.Length > 1 Then
            For i = 1 To arrDosCode.Length - 1
                strSelect = strSelect & ", " & CStr(arrDosCode(i))
            Next
        End If
        strSelect = strSelect & ");"

        dtSoldes = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleReleve.BDD)
        ' Only this first query is checked for Nothing; in that case the method leaves before any
        ' date, label or band is changed.
        If dtSoldes Is Nothing Then
            Exit Sub
        End If

        DateMinCalcul = CDate(dtSoldes.Rows(0)("DATE_MIN"))
        ' The earliest stored date is moved back one day because the per-account query later
        ' shifts every stored balance one day earlier. A first balance on 10/01 therefore lines up
        ' with a first daily row on 09/01.
        DateMinCalcul = DateMinCalcul.AddDays(-1)

        'Date Maximum des soldes à calculer
        strSelect = "SELECT Max(DATE_COMPTABLE) AS DATE_MAX FROM TRESO_GENERALE " & _
                            "WHERE DOS_CODE IN (" & CStr(arrDosCode(0))
        If arrDosCode.Length > 1 Then
            For i = 1 To arrDosCode.Length - 1
                strSelect = strSelect & ", " & CStr(arrDosCode(i))
            Next
        End If
        strSelect = strSelect & ");"

        dtSoldes = Nothing
        dtSoldes = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleReleve.BDD)

        ' The latest stored date over all selected accounts; it later decides which carried rows
        ' are marked ITALIQUE and, in known-balances mode, becomes the end of the range.
        DateMaxCalcul = CDate(dtSoldes.Rows(0)("DATE_MAX"))

        Dim dtmMinForDateFinCalcul As Date
        Dim dtmMaxForDateFinCalcul As Date

        ' The requested range is clamped so that it never starts or ends before DateMinCalcul.
        ' With DateMinCalcul 09/01, dateDebut 01/01 and dateFin 31/01, the range becomes 09/01 to
        ' 31/01; with dateFin 05/01, the end is raised to 09/01. DateSerial drops the time part,
        ' so the comparisons are by day.
        If blnAfficherUniquementSoldesConnus = False Then

            If DateDiff(DateInterval.Day, DateSerial(DateMinCalcul.Year, DateMinCalcul.Month, DateMinCalcul.Day), DateSerial(dateDebut.Year, dateDebut.Month, dateDebut.Day)) > 0 Then
                dtmMinForDateFinCalcul = dateDebut
            Else
                dtmMinForDateFinCalcul = DateMinCalcul
            End If

            If DateDiff(DateInterval.Day, DateSerial(DateMinCalcul.Year, DateMinCalcul.Month, DateMinCalcul.Day), DateSerial(dateFin.Year, dateFin.Month, dateFin.Day)) > 0 Then
                dtmMaxForDateFinCalcul = dateFin
            Else
                dtmMaxForDateFinCalcul = DateMinCalcul
            End If

            ' An end before the start is raised to the start: dateDebut 20/01 and dateFin 15/01
            ' give a single day, 20/01.
            If DateDiff(DateInterval.Day, DateSerial(dtmMinForDateFinCalcul.Year, dtmMinForDateFinCalcul.Month, dtmMinForDateFinCalcul.Day), DateSerial(dtmMaxForDateFinCalcul.Year, dtmMaxForDateFinCalcul.Month, dtmMaxForDateFinCalcul.Day)) < 0 Then
                dtmMaxForDateFinCalcul = dtmMinForDateFinCalcul
            End If
        Else
            ' Known-balances mode uses the full stored span and overwrites dateDebut and dateFin,
            ' so the title and the filter at the end show that span.
            dtmMinForDateFinCalcul = DateMinCalcul
            dtmMaxForDateFinCalcul = DateMaxCalcul

            dateDebut = dtmMinForDateFinCalcul
            dateFin = dtmMaxForDateFinCalcul
        End If

        ' This query only supplies the column layout, with ITALIQUE, ENTETE and the text columns
        ' added as constants; Clear removes its rows so the table starts empty.
        strSelect = "SELECT DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_VALEUR, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR_PREV, " & _
                    "0 AS ITALIQUE, 0 as ENTETE, '' AS SOC_NOM, '' AS DOS_INTITULE, '' As DOS_RIB " & _
                    "FROM TRESO_GENERALE " & _
                    "WHERE DOS_CODE = " & CStr(arrDosCode(0)) & ";"

        dtSoldes = Nothing
        dtSoldes = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleReleve.BDD)
        dtSoldes.Clear()

        'Array des Données spécifiques des Comptes Sélectionnés
        Dim dtDosInitSoc As DataTable
        Dim strSelectDosInitSoc As String

        ' The RIB is joined from its four parts with single spaces. The ORDER BY makes header rows
        ' appear by company name, then by account name.
        strSelectDosInitSoc = "SELECT SOCIETE.SOC_NOM , DOMICILIATION_SOCIETE.DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_CB + ' ' + " & _
        "DOMICILIATION_SOCIETE.DOS_CG + ' ' + DOMICILIATION_SOCIETE.DOS_COMPTE + ' ' + DOMICILIATION_SOCIETE.DOS_CLERIB  AS DOS_RIB, " & _
        "DOMICILIATION_SOCIETE.DOS_DEVISE FROM SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE " & _
        "WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & CStr(arrDosCode(0))
        If arrDosCode.Length > 1 Then
            For i = 1 To arrDosCode.Length - 1
                strSelectDosInitSoc = strSelectDosInitSoc & ", " & CStr(arrDosCode(i))
            Next
        End If
        strSelectDosInitSoc = strSelectDosInitSoc & ") ORDER BY SOC_NOM, DOS_INTITULE;"

        dtDosInitSoc = BaseDeDonnees.RecupererDonneesBase(strSelectDosInitSoc, AccesModules.ListeModule.ModuleSociete.BDD)

        ' Header rows get ENTETE = 1 and no DATE_COMPTABLE; the later loops recognise them by that
        ' DBNull date and skip them. An account named "Compte" held in EUR shows as "Compte
        ' (EUR)".
        For i = 0 To dtDosInitSoc.Rows.Count - 1
            drNewRow = dtSoldes.NewRow
            drNewRow("ENTETE") = 1
            drNewRow("SOC_NOM") = dtDosInitSoc.Rows(i)("SOC_NOM")
            drNewRow("DOS_INTITULE") = DirectCast(dtDosInitSoc.Rows(i)("DOS_INTITULE"), String) & " (" & dtDosInitSoc.Rows(i)("DOS_DEVISE").ToString() & ")"
            drNewRow("DOS_RIB") = dtDosInitSoc.Rows(i)("DOS_RIB")
            dtSoldes.Rows.Add(drNewRow)
        Next i

        'Comptes de Groupe
        If Array.FindIndex(arrDosCode, AddressOf Releves.FindComptePlacement) >= 0 Then
            Dim intIndexCodeDosCode As Integer

            'Chargement de la DataView des compte groupes
            Trésorerie.LoadNomDeGroupe()

            'Trie de DataView des comptes de placements
            Trésorerie.DataViewNomGroupe.Sort = "ID"

            'Recherche des index des comptes de placements se basant sur la liste d'index des comptes sélectionnés dans le grid.
            For Each intIndexCodeDosCode In arrDosCode
                'Si nous sommes sur le compte de groupe
                If intIndexCodeDosCode < 0 Then
                    'Recherche du nom de groupe rattaché à la position dans la datagrid
                    Dim dataRowView() As DataRowView = Trésorerie.DataViewNomGroupe.FindRows(intIndexCodeDosCode * -1)
                    'Si la valeur a bien été trouvée
                    If dataRowView.Length > 0 Then
                        drNewRow = dtSoldes.NewRow
                        drNewRow("ENTETE") = 1
                        drNewRow("SOC_NOM") = "Groupe"
                        drNewRow("DOS_INTITULE") = dataRowView(0)("GROUP_NAME")
                        drNewRow("DOS_RIB") = ""
                        dtSoldes.Rows.Add(drNewRow)
                    End If
                End If
            Next
        End If


        ' First daily row, at DateMinCalcul with all four balances at zero; the loop below extends
        ' the table from it.
        drNewRow = dtSoldes.NewRow
        drNewRow("DATE_COMPTABLE") = DateMinCalcul
        drNewRow("SOLDE_COMPTABLE") = 0
        drNewRow("SOLDE_VALEUR") = 0
        drNewRow("SOLDE_COMPTABLE_PREV") = 0
        drNewRow("SOLDE_VALEUR_PREV") = 0
        dtSoldes.Rows.Add(drNewRow)

        Dim dtmDateSupertmp As Date
        dtmDateSupertmp = CDate(dtSoldes.Rows(dtSoldes.Rows.Count - 1)("DATE_COMPTABLE"))

        ' One zeroed row is added per day until the last row's date equals dtmMaxForDateFinCalcul.
        ' Both branches above keep that end on or after DateMinCalcul, so the loop stops.
        ' DateMinCalcul 09/01 and an end of 11/01 give rows for 09/01, 10/01 and 11/01.
        Do While DateDiff(DateInterval.Day, CDate(dtSoldes.Rows(dtSoldes.Rows.Count - 1)("DATE_COMPTABLE")), DateSerial(dtmMaxForDateFinCalcul.Year, dtmMaxForDateFinCalcul.Month, dtmMaxForDateFinCalcul.Day)) <> 0
            drNewRow = dtSoldes.NewRow
            drNewRow("DATE_COMPTABLE") = dtmDateSupertmp.AddDays(1)
            drNewRow("SOLDE_COMPTABLE") = 0
            drNewRow("SOLDE_VALEUR") = 0
            drNewRow("SOLDE_COMPTABLE_PREV") = 0
            drNewRow("SOLDE_VALEUR_PREV") = 0
            drNewRow("ITALIQUE") = 0
            dtmDateSupertmp = dtmDateSupertmp.AddDays(1)
            dtSoldes.Rows.Add(drNewRow)
        Loop

        Dim dtDevise As New DataTable

        Dim d As Double = 0
        Dim strDevise_Cours As String

        Dim dtSoldesTmp As New DataTable

        Dim arrDataRow() As DataRow

        Dim intTmp1 As Integer


        'Vérification de la Devise
        If DirectCast(arrElementRecherche(12), Boolean) AndAlso arrElementRecherche(5).ToString() = "Multi Devise" Then

            'Exportation de la table DEVISE pour le calcul
            strDevise_Cours = "SELECT DEV_ISO_DEVISE, DEV_TAUX " & _
                        "FROM DEVISE ORDER BY DEV_ISO_DEVISE;"

            'Remplissage de dtDevisCours par les valeurs de la Table DEVISE
            dtDevise = BaseDeDonnees.RecupererDonneesBase(strDevise_Cours, BaseDeDonnees.ListeBDD.PAYSDEVISE)

        End If

        For i = 0 To arrDosCode.Length - 1
            ' Code 0 is skipped, so it adds neither balances nor a currency rate.
            If arrDosCode(i) <> 0 Then

                ' Subtracting one from DATE_COMPTABLE shifts each stored balance onto the previous
                ' day's row. The rows are read in date order, which the cursor logic below relies
                ' on.
                strSelect = "SELECT DATE_COMPTABLE - 1 AS DATE_COMPTABLE1, SOLDE_COMPTABLE, " & _
                            "SOLDE_VALEUR, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR_PREV, DOS_DEVISE " & _
                            "FROM TRESO_GENERALE " & _
                            "WHERE DOS_CODE = " & CStr(arrDosCode(i)) & " " & _
                            "ORDER BY DATE_COMPTABLE;"

                dtSoldesTmp = Nothing
                dtSoldesTmp = BaseDeDonnees.RecupererDonneesBase(strSelect, AccesModules.ListeModule.ModuleReleve.BDD)

                ' An account without stored balances adds nothing to any row.
                If dtSoldesTmp.Rows.Count = 0 Then
                    Continue For
                End If

                intNombreLigneExec = 0

                d = 0

                ' The multiplier d is the rate of the account's currency, taken from its first
                ' balance row, or 0 when that currency is missing from DEVISE (so the account adds
                ' zero). Outside multi-currency mode it is 1.
                If DirectCast(arrElementRecherche(12), Boolean) AndAlso arrElementRecherche(5).ToString() = "Multi Devise" Then
                    arrDataRow = Nothing
                    arrDataRow = dtDevise.Select("DEV_ISO_DEVISE = '" & dtSoldesTmp.Rows(0)("DOS_DEVISE").ToString() & "'", "DEV_ISO_DEVISE")
                    If arrDataRow.Length <> 0 Then
                        d = CDbl(arrDataRow(0)("DEV_TAUX"))
                    End If
                Else
                    d = 1
                End If

                ' intNombreLigneExec is this account's cursor into dtSoldesTmp. The daily rows
                ' follow the header rows in ascending date order, so the cursor only moves forward
                ' while the rows are walked.
                For Each drNewRow In dtSoldes.Rows

                    'Controle que la date n'est pas nulle
                    If drNewRow("DATE_COMPTABLE") Is DBNull.Value Then

                    Else
                        ' Once this account's index reaches its last stored row and the dates reach
                        ' that row's date, its balances are added to every remaining date, carrying the last known
                        ' balance forward instead of leaving zeros. Example: stored 10/01 = 1000
                        ' and 11/01 = 1200 give rows 09/01 = 1000, 10/01 = 1200 and 11/01 = 1200.
                        If intNombreLigneExec > dtSoldesTmp.Rows.Count - 1 OrElse (intNombreLigneExec = dtSoldesTmp.Rows.Count - 1 AndAlso DateDiff(DateInterval.Day, CDate(dtSoldesTmp.Rows(intNombreLigneExec)("DATE_COMPTABLE1")), CDate(drNewRow("DATE_COMPTABLE"))) >= 0) Then
                            drNewRow("SOLDE_COMPTABLE") = DirectCast(drNewRow("SOLDE_COMPTABLE"), Double) + (CDbl(dtSoldesTmp.Rows(dtSoldesTmp.Rows.Count - 1)("SOLDE_COMPTABLE")) * d)
                            drNewRow("SOLDE_VALEUR") = DirectCast(drNewRow("SOLDE_VALEUR"), Double) + (CDbl(dtSoldesTmp.Rows(dtSoldesTmp.Rows.Count - 1)("SOLDE_VALEUR")) * d)
                            drNewRow("SOLDE_COMPTABLE_PREV") = DirectCast(drNewRow("SOLDE_COMPTABLE_PREV"), Double) + (CDbl(dtSoldesTmp.Rows(dtSoldesTmp.Rows.Count - 1)("SOLDE_COMPTABLE_PREV")) * d)
                            drNewRow("SOLDE_VALEUR_PREV") = DirectCast(drNewRow("SOLDE_VALEUR_PREV"), Double) + (CDbl(dtSoldesTmp.Rows(dtSoldesTmp.Rows.Count - 1)("SOLDE_VALEUR_PREV")) * d)

                            ' Carried rows are marked ITALIQUE = -1, except the row dated one day
                            ' before DateMaxCalcul, which holds the latest stored balance of the
                            ' whole selection.
                            If DateDiff(DateInterval.Day, DateSerial(DateMaxCalcul.AddDays(-1).Year, DateMaxCalcul.AddDays(-1).Month, DateMaxCalcul.AddDays(-1).Day), CDate(drNewRow("DATE_COMPTABLE"))) <> 0 Then
                                drNewRow("ITALIQUE") = -1
                            End If

                            drNewRow("DOS_INTITULE") = ""
                            drNewRow("DOS_RIB") = ""

                            intNombreLigneExec = intNombreLigneExec + 1
                        Else
                            'Si nous sommes dans la même date ou que nous avons affaire à un groupe de compte
                            If (DateDiff(DateInterval.Day, CDate(dtSoldesTmp.Rows(intNombreLigneExec)("DATE_COMPTABLE1")), CDate(drNewRow("DATE_COMPTABLE"))) = 0) OrElse Releves.FindComptePlacement(arrDosCode(i)) Then
                                drNewRow("SOLDE_COMPTABLE") = CDbl(drNewRow("SOLDE_COMPTABLE")) + (CDbl(dtSoldesTmp.Rows(intNombreLigneExec)("SOLDE_COMPTABLE")) * d)
                                drNewRow("SOLDE_VALEUR") = CDbl(drNewRow("SOLDE_VALEUR")) + (CDbl(dtSoldesTmp.Rows(intNombreLigneExec)("SOLDE_VALEUR")) * d)
                                drNewRow("SOLDE_COMPTABLE_PREV") = CDbl(drNewRow("SOLDE_COMPTABLE_PREV")) + (CDbl(dtSoldesTmp.Rows(intNombreLigneExec)("SOLDE_COMPTABLE_PREV")) * d)
                                drNewRow("SOLDE_VALEUR_PREV") = CDbl(drNewRow("SOLDE_VALEUR_PREV")) + (CDbl(dtSoldesTmp.Rows(intNombreLigneExec)("SOLDE_VALEUR_PREV")) * d)

                                drNewRow("DOS_INTITULE") = ""
                                drNewRow("DOS_RIB") = ""

                                intNombreLigneExec = intNombreLigneExec + 1
                            End If
                        End If
                    End If
                Next

            End If
        Next i

        ' Daily rows dated before dtmMinForDateFinCalcul are deleted. The loop is bounded by the
        ' original row count minus one: with DateMinCalcul 09/01 and a start of 12/01, the rows
        ' for 09/01, 10/01 and 11/01 are removed.
        intNombreLigneExec = 0
        i = 0
        intTmp1 = dtSoldes.Rows.Count - 1
        Do While i <= intTmp1
            If intNombreLigneExec = intTmp1 Then
                Exit Do
            End If
            drNewRow = dtSoldes.Rows(i)

            'Controle que la date n'est pas nulle
            If dtSoldes.Rows(i)("DATE_COMPTABLE") Is DBNull.Value Then
                i = i + 1
            Else
                'Doit sortir à la premiere ligne qui est inférieur à la Date Mini à Afficher
                If DateDiff(DateInterval.Day, CDate(dtSoldes.Rows(i)("DATE_COMPTABLE")), DateSerial(dtmMinForDateFinCalcul.Year, dtmMinForDateFinCalcul.Month, dtmMinForDateFinCalcul.Day)) > 0 Then
                    ' After a removal the next row moves into position i, so i is not advanced;
                    ' header rows and kept rows advance it.
                    dtSoldes.Rows.Remove(drNewRow)
                Else
                    i = i + 1
                End If
            End If
            intNombreLigneExec = intNombreLigneExec + 1
        Loop

        ' Builds the rate footnote from the selected accounts' currencies, skipping EUR and any
        ' currency without a rate, e.g. "* Cours devises : 1 XXX = rate EUR - 1 YYY = rate EUR".
        ' Each rate is formatted by General.TransformerMontant.
        Dim strDeviseCours As String = ""
        If DirectCast(arrElementRecherche(12), Boolean) AndAlso arrElementRecherche(5).ToString() = "Multi Devise" Then
            'Recherche des devises sélectionnées.
            Dim dv As DataView = New DataView(dtDosInitSoc)
            Dim intCpt As Integer
            Dim strTmp As String = ""
            dv.Sort = "DOS_DEVISE"

            For intCpt = 0 To dv.Table.Rows.Count - 1
                ' Sorting by DOS_DEVISE places equal currencies next to each other, so comparing
                ' with the previous value (strTmp) lists each currency once.
                If dv(intCpt)("DOS_DEVISE").ToString() <> "EUR" AndAlso dv(intCpt)("DOS_DEVISE").ToString() <> strTmp Then

                    strTmp = dv(intCpt)("DOS_DEVISE")

                    d = 0

                    arrDataRow = Nothing
                    arrDataRow = dtDevise.Select("DEV_ISO_DEVISE = '" & strTmp & "'", "DEV_ISO_DEVISE")
                    If arrDataRow.Length = 0 Then
                        Continue For
                    End If

                    If strDeviseCours = "" Then
                        strDeviseCours = "* Cours devises : 1 " & strTmp & " = " & General.TransformerMontant(arrDataRow(0)("DEV_TAUX").ToString(), True, 5) & " EUR"
                    Else
                        strDeviseCours = strDeviseCours & " - 1 " & strTmp & " = " & General.TransformerMontant(arrDataRow(0)("DEV_TAUX").ToString(), True, 5) & " EUR"
                    End If

                End If
            Next
        End If

        ' ENTETE DESC puts the header rows, whose value is 1, ahead of the daily rows, whose
        ' ENTETE is null. Within each group, rows follow company, then account, then newest date
        ' first.
        viewDataView = New DataView(dtSoldes)
        viewDataView.Sort = "ENTETE DESC, SOC_NOM ASC, DOS_INTITULE ASC, DATE_COMPTABLE DESC"

        'Initialisation du nombre de date traités à 0
        intNbDatesTraitees = 0

        'Définition des variables des compteurs de ligne à 0
        intCompteurLigneComptesEmeteurs = 0
        intCompteurLigneDatesSoldes = 0


        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblTitre.Text = TurboDLL.General.Traduire("Evolution des soldes du") + " " + dateDebut.ToShortDateString + " " + TurboDLL.General.Traduire("au") + " " + dateFin.ToShortDateString
        lblSociete.Text = strNomSociete
        lblBanque.Text = strBanque
        lblDevise.Text = strDevise
        lblCours.Text = strDeviseCours

        strNbComptesTotal = arrDosCode.Length.ToString

        ' Subtracts one row per selected code, treating each code as one header row, to give the
        ' number of daily balance rows.
        strNbSoldesTotal = dtSoldes.Rows.Count - arrDosCode.Length

        ' With a single code, the first row of the view is its header row, which supplies the
        ' account name and RIB. The bank header band is shown only when that name is not empty.
        If CDbl(strNbComptesTotal) = 1 Then
            If TurboDLL.General.TransformeCStr(viewDataView(0)("DOS_INTITULE"), False, True) = "" Then
                GroupHeaderDomBancaire_1.Visible = False
            Else
                GroupHeaderDomBancaire_1.Visible = True
            End If
            lblDOS_INTITULE.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("DOS_INTITULE"), False, True)
            lblDOS_RIB.Text = TurboDLL.General.TransformeCStr(viewDataView(0)("DOS_RIB"), False, True)
        Else
            GroupHeaderDomBancaire_1.Visible = False
        End If

        'Si nous avons affaires à plusieurs comptes émetteurs
        If CDbl(strNbComptesTotal) > 1 Then
            GroupHeaderDomBancaire_2.Visible = True
            DetailDomBancaire.Visible = True
        Else
            GroupHeaderDomBancaire_2.Visible = False
            DetailDomBancaire.Visible = False
        End If

        'GroupFooterDevise
        If Not (TurboDLL.General.TransformeCStr(viewDataView(0)("DOS_INTITULE"), False, True) = "") And CDbl(strNbComptesTotal) > 0 Then
            GroupFooterDevise.Visible = True
        Else
            GroupFooterDevise.Visible = False
        End If


        ' Each of the six Detail/GroupHeader pairs matches one combination of strSC, strSV and
        ' strSP. When only strSP is true, or when none is true, all six pairs stay hidden.
        If CBool(strSC) = True And CBool(strSV) = True And CBool(strSP) = True Then
            Detail1_.Visible = True
            GroupHeader1_.Visible = True
        Else
            Detail1_.Visible = False
            GroupHeader1_.Visible = False
        End If

        If CBool(strSC) = True And CBool(strSV) = True And CBool(strSP) = False Then
            Detail2_.Visible = True
            GroupHeader2_.Visible = True
        Else
            Detail2_.Visible = False
            GroupHeader2_.Visible = False
        End If

        If CBool(strSC) = True And CBool(strSV) = False And CBool(strSP) = True Then
            Detail3_.Visible = True
            GroupHeader3_.Visible = True
        Else
            Detail3_.Visible = False
            GroupHeader3_.Visible = False
        End If

        If CBool(strSC) = False And CBool(strSV) = True And CBool(strSP) = True Then
            Detail4_.Visible = True
            GroupHeader4_.Visible = True
        Else
            Detail4_.Visible = False
            GroupHeader4_.Visible = False
        End If

        If CBool(strSC) = True And CBool(strSV) = False And CBool(strSP) = False Then
            Detail5_.Visible = True
            GroupHeader5_.Visible = True
        Else
            Detail5_.Visible = False
            GroupHeader5_.Visible = False
        End If

        If CBool(strSC) = False And CBool(strSV) = True And CBool(strSP) = False Then
            Detail6_.Visible = True
            GroupHeader6_.Visible = True
        Else
            Detail6_.Visible = False
            GroupHeader6_.Visible = False
        End If


        ' The account band prints once per selected code, even without a data source.
        DetailDomBancaire.RepeatCountOnEmptyDataSource = CInt(strNbComptesTotal)
        DetailDomBancaire.PrintOnEmptyDataSource = True


        If blnAfficherUniquementSoldesConnus = False Then

            ' Only dated rows fall within dateDebut to dateFin, so header rows are excluded. The
            ' bounds are formatted by General.FormaterDate for the Select expression.
            drFiltre = viewDataView.Table.Select("DATE_COMPTABLE >= " & TurboDLL.General.FormaterDate(dateDebut, False) & " AND DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(dateFin, False), "SOC_NOM ASC, DOS_INTITULE ASC, DATE_COMPTABLE DESC")

            If drFiltre.Length > 0 Then
                ' The day band repeats once per calendar day of the range, inclusive: 01/03 to
                ' 05/03 gives 5. It gets 0 when no row falls in the range.
                Detail2.RepeatCountOnEmptyDataSource = CInt(DateDiff(DateInterval.Day, CDate(dateDebut.ToShortDateString), dateFin) + 1)
            Else
                Detail2.RepeatCountOnEmptyDataSource = 0
            End If
        Else
            ' In known-balances mode every dated row is kept, and the band repeats once per row.
            drFiltre = viewDataView.Table.Select("DATE_COMPTABLE IS NOT NULL", "SOC_NOM ASC, DOS_INTITULE ASC, DATE_COMPTABLE DESC")

            Detail2.RepeatCountOnEmptyDataSource = drFiltre.Length
        End If
        Detail2.PrintOnEmptyDataSource = True

    End Sub

#End Region

End Class
