' Rebuilds two grids of the SEPAmail/Rubis module synchronously, on the UI thread. The first
' method copies each row of DataTableGrid, optionally re-queried first, into the table behind
' gcFrame2SMR_SuiviFlux. For each row it works out a state code and label from ETAT_DRE, and it
' counts and sums the amounts for the status bar. The second method turns the file list returned
' by SMRVerifierLesFichiersInfoComplementaire into one row per file in gcFrame2SMRInfoCompl, then
' may open a wait dialog for automatic integration. Both methods share the same steps: they set
' blnGrilleEnCoursDeChargement while loading, restore the focused row from
' gintIdElementSelectionne, write it back afterwards, and finish with DetailMAJDetail.
Imports System.Windows.Forms
Imports TurboDLL
Imports System.IO

Partial Module DataGrid1

    'Objet contenant l'ensemble des informations de la grille SMR_Suivi_Flux

#Region "Fonctions synchrones de remplissage des grilles du module SEPAmail/Rubis"

    ''' <summary>
    ''' With a query, DataTableGrid is replaced by its result. Without one, DataTableGrid is
    ''' emptied, so the loop adds nothing and the grid keeps its current rows unless the
    ''' asynchronous outbox setting clears them.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_SUIVI_FLUX(Optional ByVal strRequeteSQL As String = Nothing)

        Dim drRelevesRequete, drRelevesGrilleTemp As DataRow
        Dim blnSelectionTerminee As Boolean = False
        Dim strEnteteResultat As String
        ' Index 0 counts the rows copied and index 1 sums the raw DRE_MONTANT values; together
        ' they give the count and total shown in the status bar.
        Dim dblPaiement() As Double = {0, 0}
        Dim intNBPaiement As Integer = 0
        ' Holds the table index of the row whose DRE_NUM equals gintIdElementSelectionne; it is
        ' only meaningful when blnTrouve is True.
        Dim currentRow As Integer = 0
        Dim blnTrouve As Boolean = False
        Dim strIBAN As String
        Dim strQXBAN As String
        Dim dtDteExe As Date

        ' si re-requetage
        If strRequeteSQL <> Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            ' BeginLoadData and EndLoadData around Clear suspend notifications and constraint
            ' checks while the rows are removed.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        '------------------------------------------------------------------------
        ' - Pendant le chargement du module
        ' - cette grille est remplie en partie avec la base puis via la boite d'envoi
        ' - pour ne pas avoir de doublons on vide la grille et on la remet complète comme en base.
        '------------------------------------------------------------------------
        Dim blnBoiteEnvoiAsync As Boolean = CBool(General.GBPEuroIni.LireINI("TRANSMISSION", "BoiteEnvoiAsync", False))
        ' When this setting is false, the grid table is not cleared here, so the new rows are
        ' appended after the rows already in it.
        If blnBoiteEnvoiAsync Then
            TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.Clear()
        End If

        '------------------------------------------------------------------------
        ' - Remplissage de la grille
        '------------------------------------------------------------------------
        If Not DataTableGrid Is Nothing Then
            ' Notifications, index upkeep and constraints on the grid table stay suspended until
            ' the EndLoadData after the loop.
            TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.BeginLoadData()

            'Vrai quand la grille est en cours de remplissage par cette fonction
            blnGrilleEnCoursDeChargement = True

            'en synchrone
            For Each drRelevesRequete In DataTableGrid.Rows
                ' NewRow only gives a detached row with the grid table's schema; nothing shows
                ' until Rows.Add further down.
                drRelevesGrilleTemp = TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.NewRow

                'Comptage des demandes pour le résumé
                dblPaiement(0) = dblPaiement(0) + 1

                drRelevesGrilleTemp("DRE_NUM") = drRelevesRequete("DRE_NUM")
                drRelevesGrilleTemp("DRE_EXECUTION") = drRelevesRequete("DRE_EXECUTION")
                ' Month and year columns are filled only when an execution date exists; otherwise
                ' they keep the new row's default values.
                If Not IsEmpty(drRelevesRequete("DRE_EXECUTION"), True) Then
                    dtDteExe = CDate(drRelevesRequete("DRE_EXECUTION"))
                    drRelevesGrilleTemp("MOIS_EXECUTION") = dtDteExe.Month
                    drRelevesGrilleTemp("ANNEE_EXECUTION") = dtDteExe.Year
                End If
                ' The displayed amount goes through TransformerMontant with two decimals, while
                ' the summary total below adds the raw database value.
                drRelevesGrilleTemp("DRE_MONTANT") = CDbl(TransformerMontant(CStr(drRelevesRequete("DRE_MONTANT")), True, 2))

                'Cumul des montants pour le résumé
                dblPaiement(1) = dblPaiement(1) + CDbl(drRelevesRequete("DRE_MONTANT"))

                drRelevesGrilleTemp("DEST_CODE") = drRelevesRequete("DEST_CODE")
                drRelevesGrilleTemp("DRE_REF_ID") = drRelevesRequete("DRE_REF_ID")
                drRelevesGrilleTemp("DRE_RI") = drRelevesRequete("DRE_RI")
                drRelevesGrilleTemp("MONTANT_PAYE") = drRelevesRequete("MONTANT_PAYE")

                ''''''''''''''''''''''''''''''''''''Numero de compte
                strIBAN = TransformeCStr(drRelevesRequete("DRE_IBAN"), False, True)
                strQXBAN = TransformeCStr(drRelevesRequete("DRE_QXBAN"), False, True)

                ' QXBAN wins over IBAN when it has more than two characters; IBAN is the fallback;
                ' if neither qualifies, DOD_QXBAN stays unset.
                If Not IsEmpty(strQXBAN, True) AndAlso strQXBAN.Length > 2 Then
                    drRelevesGrilleTemp("DOD_QXBAN") = strQXBAN
                ElseIf Not IsEmpty(strIBAN, True) AndAlso strIBAN.Length > 2 Then
                    drRelevesGrilleTemp("DOD_QXBAN") = strIBAN
                End If
                '''''''''''''''''''''''''''''''''''Statut du message
                drRelevesGrilleTemp("ETAT_DRE_TXT") = "En attente"

                ' State codes set below: ACCEPTE and full early acceptance 0, REFUSE and
                ' ERREUR_TECHNIQUE 2, partial acceptance 3, EXPIRE 4, possible expiry 5; PAYE
                ' gives 0 or 3 depending on the unpaid remainder.
                Select Case (TransformeCStr(drRelevesRequete("ETAT_DRE"), False, True))
                    Case "EXPIRE"
                        drRelevesGrilleTemp("ETAT_DRE") = 4
                        drRelevesGrilleTemp("ETAT_DRE_TXT") = "Expirée" & If(IsEmpty(drRelevesRequete("DRE_COMMENTAIRE"), True), "", String.Format(" ({0})", TransformeCStr(drRelevesRequete("DRE_COMMENTAIRE"), False, True)))
                    Case "EN_ATTENTE"

                        'Si le message a une date d'expiration, celle-ci a été dépassée, on passe dans le statut idoine
                        If (Not IsEmpty(drRelevesRequete("DRE_EXPIRATION"), True)) AndAlso CDate(TransformeCStr(drRelevesRequete("DRE_EXPIRATION"), False, True)) < Date.Now Then

                            drRelevesGrilleTemp("ETAT_DRE") = 5
                            drRelevesGrilleTemp("ETAT_DRE_TXT") = "Expiration possible, pas d'information reçue"

                        Else

                            'Si aucune date d'expiration est renseignée, on considère que ça expire au bout de 17 jours
                            If IsEmpty(drRelevesRequete("DRE_EXPIRATION"), True) AndAlso Not IsEmpty(drRelevesRequete("DRE_EXECUTION"), True) Then

                                ' Example: executed on 1 March, AddDays(17) gives 18 March; any
                                ' time after that, the row switches to code 5. A row with neither
                                ' expiration nor execution date stays "En attente".
                                Dim dteDRE_EXECUTION = CDate(TransformeCStr(drRelevesRequete("DRE_EXECUTION"), False, True))

                                If dteDRE_EXECUTION.AddDays(17) < Date.Now Then

                                    drRelevesGrilleTemp("ETAT_DRE") = 5
                                    drRelevesGrilleTemp("ETAT_DRE_TXT") = "Expiration possible, pas d'information reçue"

                                End If

                            End If

                        End If

                    Case "ACCEPTE"
                        drRelevesGrilleTemp("ETAT_DRE") = 0
                        drRelevesGrilleTemp("ETAT_DRE_TXT") = "Acceptée"
                    Case "ACCEPTE_PARTIEL"
                        Dim dteDiffDateAccepte As TimeSpan
                        Dim strLibelleDRE_ETAT_TXT As String

                        'Différence d'avec la date initialement demandée
                        dteDiffDateAccepte = TransformeCDateTime(drRelevesRequete("DRE_EXECUTION")) - TransformeCDateTime(drRelevesRequete("DATE_ACCEPTE"))

                        'Si ce n'est un accepté partiel mais plutôt un accepté anticipé, alors il faut l'indiquer ...
                        If (Not IsEmpty(drRelevesRequete("MONTANT_ACCEPTE"), True)) AndAlso (Not IsEmpty(drRelevesRequete("DATE_ACCEPTE"), True) AndAlso (TransformeCDbl(drRelevesRequete("MONTANT_ACCEPTE"), 0) = TransformeCDbl(drRelevesRequete("DRE_MONTANT"), 0) AndAlso dteDiffDateAccepte.TotalDays > 0)) Then
                            ' Accepted amount equal to the requested amount and accepted early
                            ' counts as a full acceptance with advance payment, so code 0 with
                            ' e.g. "(3 jour" plus the Pluriel suffix.
                            drRelevesGrilleTemp("ETAT_DRE") = 0
                            drRelevesGrilleTemp("ETAT_DRE_TXT") = "Acceptée avec paiement anticipé (" & TransformeCInt(dteDiffDateAccepte.TotalDays, 0D) & " jour" & Pluriel(CInt(dteDiffDateAccepte.TotalDays), False) & ")"
                        Else
                            ' Remainder is requested minus accepted. Example: 100 requested and 80
                            ' accepted give 20, appended below negated as -20 through
                            ' FormaterMontant.
                            drRelevesGrilleTemp("ETAT_DRE") = 3
                            Dim dblTotalMontantAEnvoyer As Double = TransformeCDbl(drRelevesRequete("DRE_MONTANT"), 0) - TransformeCDbl(drRelevesRequete("MONTANT_ACCEPTE"), 0)
                            strLibelleDRE_ETAT_TXT = "Acceptée partiellement : "
                            If Not IsEmpty(drRelevesRequete("DATE_ACCEPTE"), True) Then
                                ' A negative difference (accepted after the requested date) reads
                                ' "Délai de", anything else, including zero, reads "Avance de";
                                ' the day count uses the absolute value.
                                strLibelleDRE_ETAT_TXT = strLibelleDRE_ETAT_TXT & If(dteDiffDateAccepte.TotalDays < 0, "Délai de ", "Avance de ") _
                                                        & TransformeCInt(Math.Abs(dteDiffDateAccepte.TotalDays), 0D) & " jour" & Pluriel(TransformeCInt(Math.Abs(dteDiffDateAccepte.TotalDays), 0D), False)
                            End If
                            ' The amount part is added only when an accepted amount exists and
                            ' differs from the requested one.
                            If (Not IsEmpty(drRelevesRequete("MONTANT_ACCEPTE"), True)) AndAlso dblTotalMontantAEnvoyer <> 0 Then
                                strLibelleDRE_ETAT_TXT = strLibelleDRE_ETAT_TXT & ", " & FormaterMontant(TransformeCStr(dblTotalMontantAEnvoyer * -1, False, True), 2) & " EUR"
                            End If
                            drRelevesGrilleTemp("ETAT_DRE_TXT") = strLibelleDRE_ETAT_TXT
                        End If
                    Case "REFUSE"
                        drRelevesGrilleTemp("ETAT_DRE") = 2
                        drRelevesGrilleTemp("ETAT_DRE_TXT") = "Refusée" & If(IsEmpty(drRelevesRequete("DRE_COMMENTAIRE"), True), "", String.Format(" ({0})", TransformeCStr(drRelevesRequete("DRE_COMMENTAIRE"), False, True)))
                    Case "ERREUR_TECHNIQUE"
                        drRelevesGrilleTemp("ETAT_DRE") = 2
                        drRelevesGrilleTemp("ETAT_DRE_TXT") = "Erreur technique" & If(IsEmpty(drRelevesRequete("DRE_COMMENTAIRE"), True), "", String.Format(" ({0})", TransformeCStr(drRelevesRequete("DRE_COMMENTAIRE"), False, True)))
                    Case "PAYE"
                        Dim dteTimeSpan As TimeSpan
                        ' Days from the requested execution date to the payment date; only a
                        ' positive span produces the "au bout de" wording.
                        dteTimeSpan = TransformeCDateTime(drRelevesRequete("DATE_PAYE")) - TransformeCDateTime(drRelevesRequete("DRE_EXECUTION"))

                        ' Unpaid remainder: zero gives code 0, any other value, including
                        ' overpayment, gives code 3.
                        Dim monDRE_Montant As Double = TransformeCDbl(drRelevesRequete("DRE_MONTANT"), 0) - TransformeCDbl(drRelevesRequete("MONTANT_PAYE"), 0)
                        drRelevesGrilleTemp("ETAT_DRE") = If(monDRE_Montant = 0, "0", "3")

                        Dim strLibelleDRE_ETAT_TXT As String = String.Empty
                        If dteTimeSpan.TotalDays > 0 Then
                            ' Example: 100 requested, 60 paid, 5 days after execution gives "Payée
                            ' partiellement au bout de 5 jour…" followed below by ", -40 EUR".
                            ' "partiellement" appears only when the remainder is positive.
                            strLibelleDRE_ETAT_TXT = "Payée " & If(monDRE_Montant > 0, "partiellement", "") & " au bout de " _
                                                        & TransformeCInt(Math.Abs(dteTimeSpan.TotalDays), 0D) & " jour" & Pluriel(TransformeCInt(Math.Abs(dteTimeSpan.TotalDays), 0D), False)
                        Else
                            strLibelleDRE_ETAT_TXT = "Payée"
                        End If
                        ' The remainder is concatenated as a raw Double here, not through
                        ' FormaterMontant as in the partial acceptance case.
                        If monDRE_Montant <> 0 Then strLibelleDRE_ETAT_TXT &= ", -" & monDRE_Montant & " EUR"
                        drRelevesGrilleTemp("ETAT_DRE_TXT") = strLibelleDRE_ETAT_TXT
                End Select

                ' These three columns are copied whatever the state, so the detail view can show
                ' them.
                drRelevesGrilleTemp("MONTANT_ACCEPTE") = drRelevesRequete("MONTANT_ACCEPTE")
                drRelevesGrilleTemp("DATE_ACCEPTE") = drRelevesRequete("DATE_ACCEPTE")
                drRelevesGrilleTemp("DRE_EXPIRATION") = drRelevesRequete("DRE_EXPIRATION")

                ' PAYE is set to 0 only for paid rows; for the others only the "non" text is
                ' written and PAYE keeps its default.
                If (Not IsEmpty(drRelevesRequete("PAYE"), True)) AndAlso CBool(drRelevesRequete("PAYE")) Then
                    drRelevesGrilleTemp("PAYE") = 0
                    drRelevesGrilleTemp("PAYE_TXT") = "oui"
                Else
                    drRelevesGrilleTemp("PAYE_TXT") = "non"
                End If

                'Ajout de la ligne au datatable de la gridView
                TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.Rows.Add(drRelevesGrilleTemp)

                'Mémorisation de la position de l'élément sélectionné
                If CInt(drRelevesGrilleTemp("DRE_NUM")) = gintIdElementSelectionne Then
                    ' Rows.IndexOf gives the position in the underlying table; GetRowHandle later
                    ' maps it to the view's row handle for focusing.
                    currentRow = TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.Rows.IndexOf(drRelevesGrilleTemp)
                    blnTrouve = True
                End If

            Next  ' Fin parcourt des relevés

            ' Restores notifications and constraints suspended at BeginLoadData; the loading flag
            ' is cleared right after.
            TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If  ' Fin datatableGrid existant

        ' An empty grid shows the "no elements" panel, resets the remembered selection to -1 and
        ' leaves before the summary, filters and detail are updated.
        If (TryCast(gcFrame2SMR_SuiviFlux.DataSource, DataView).Table.Rows.Count = 0) Then
            Call DataGridAfficherPanelAucunElements(True, gcFrame2SMR_SuiviFlux, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            Call DataGridAfficherPanelAucunElements(False, gcFrame2SMR_SuiviFlux, "Aucun élément sélectionné.", True)
        End If

        ''''''''''''''''''''''''''''''''''Affichage résultats
        If blnSelectionTerminee Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        End If

        'Gestion du focus sur la premiere ligne ou sur la ligne selectionnée 
        If gintIdElementSelectionne = -1 Then
            ' With no remembered selection, focus goes to the first visible row.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SMR_SuiviFlux)
        Else
            If blnTrouve = True Then
                ' When the remembered DRE_NUM was not found, the focus is left wherever the view
                ' puts it.
                gvFrame2SMR_SuiviFlux.FocusedRowHandle = gvFrame2SMR_SuiviFlux.GetRowHandle(currentRow)
                gvFrame2SMR_SuiviFlux.SelectRow(gvFrame2SMR_SuiviFlux.GetRowHandle(currentRow))
            End If
        End If

        ' Storing the focused row's DRE_NUM lets the next refresh put the focus back on the same
        ' request.
        gintIdElementSelectionne = CInt(gvFrame2SMR_SuiviFlux.GetFocusedRowCellValue("DRE_NUM"))

        Dim i As Integer = CInt(dblPaiement(0))
        ' Example: three rows totalling 150 give "3 demande(s) de règlement pour un montant total
        ' de" followed by 150 formatted to two decimals and "EUR."; the FRF equivalent is appended
        ' only when gblnAfficherEquivalent is set.
        strEnteteResultat = i & " " & Traduire("demande(s) de règlement pour un montant total de") & " " & FormaterMontant(CStr(dblPaiement(1)), 2) & " EUR. "
        If gblnAfficherEquivalent Then
            strEnteteResultat = strEnteteResultat & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblPaiement(1) * ValeurEuro), 2) & " FRF."
        End If

        StatusBarChangerTexte(strEnteteResultat, Brushes.Black, Nothing, False, False)

        'Mise à jour des filtres
        Call UpdateFiltreSMRSuiviFlux(True)

        'Mise à jour du détail
        DetailMAJDetail()


    End Sub

    ''' <summary>
    ''' Clears DataViewGrid.Table, then builds one grid row per file from the file list. A search
    ''' parameter decides whether files already integrated stay visible.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_INFORMATIONS_COMPLEMENTAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnSelectionTerminee As Boolean = False
        Dim currentRow As Integer = 0
        Dim blnTrouve As Boolean = False
        ' Gives each added row a sequential ID_INFO and supplies the file count shown in the
        ' status bar.
        Dim rowCounter As Integer = 0

        Dim dtSites As New DataTable
        Dim dtFichiers As New DataTable

        Dim intIdElement As Integer = 0

        ' Element 1 is read as a Boolean further down: False hides files already integrated.
        Dim parametresRecherches As Object() = Nothing

        'Suppression du contenu de la gridView
        If DataViewGrid.Table IsNot Nothing Then
            DataViewGrid.Table.BeginLoadData()
            DataViewGrid.Table.Clear()
            DataViewGrid.Table.EndLoadData()
        End If

        parametresRecherches = RechercheRecupererElementRecherche()

        'Il n'y a pas que des éléments trouvés qui soient affichés
        dtFichiers = SMRVerifierLesFichiersInfoComplementaire()
        ' The Select calls in the loop run on this copy to find every row of the current file.
        dtSites = dtFichiers.Copy

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim strSQL As String = "SELECT * FROM TYPE_INFO_COMPL ORDER BY INFO_LIBELLE_OPERATION;"
        Dim dtInfoCompl = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If Not dtSites Is Nothing Then

            ' Holds the name of the last file added. Only a name equal to the one just before it
            ' is skipped, so a name repeated after another file gets a second grid row.
            Dim NomFichiers As String = ""
            Dim NbFichiers As Integer = 0

            TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).Table.BeginLoadData()

            'Vrai quand la grille est en cours de remplissage par cette fonction
            blnGrilleEnCoursDeChargement = True

            'Rempli la grille
            Dim listFichierPasCliquable = New List(Of String) ' Liste des fichiers au compte Inconnu(La ligne de cellule n'est pas cliquable).

            For Each dr As DataRow In dtSites.Rows ' S'il y a deux fois le même fichier il ne faut le laisser apparaitre qu'une seule fois
                ' Condition Compris seulement : Etat du compte, titulaire, Extrait(releve),operation, cours de devise
                ' Condition elimine : Solde Final , Total thèorique cloture du Compte, DSE Numero Compte.
                If DirectCast(dr("CODE_ENREGISTREMENT"), String) <> "31" AndAlso
                   DirectCast(dr("CODE_ENREGISTREMENT"), String) <> "NF" AndAlso
                   DirectCast(dr("CODE_ENREGISTREMENT"), String) <> "COURS_DEVISE" Then
                    ' Only rows coded "31", "NF" or "COURS_DEVISE" produce grid rows; every other
                    ' record code is skipped.
                    Continue For
                End If

                If NomFichiers = DirectCast(dr("NOM_FICHIER"), String) Then
                    Continue For
                End If

                Dim drGrille As DataRow
                ' The row is created from DataViewGrid.Table but added to the table behind
                ' gcFrame2SMRInfoCompl. Rows.Add throws if a row belongs to another table, so both
                ' must be the same table.
                drGrille = DataViewGrid.Table.NewRow()

                rowCounter = rowCounter + 1
                intIdElement = 0

                ' Without an ID_INFO column nothing is added for this row, yet rowCounter has
                ' already been incremented.
                If drGrille.Table.Columns.Contains("ID_INFO") Then
                    drGrille("ID_INFO") = rowCounter

                    drGrille("NOM_FICHIER") = dr("NOM_FICHIER")

                    If IsEmpty(dr("DOS_BANQUE"), True) Then
                        ' DOS_CB is the fallback bank value when DOS_BANQUE is empty.
                        drGrille("DOS_BANQUE") = dr("DOS_CB")
                    Else
                        drGrille("DOS_BANQUE") = dr("DOS_BANQUE")
                    End If

                    drGrille("DATE_RECUP") = dr("DATE_RECEPTION")
                    drGrille("NB_INFO") = dr("NB_EXTRAITS_FICHIER")

                    '''''''''''''''''''''''''''''''''''Rapport de Conformité
                    Dim strRapportConformite As String = String.Empty
                    ' Apostrophes are doubled so the filter expression stays valid. Example:
                    ' l'extrait.txt becomes 'l''extrait.txt'.
                    Dim rowsConformite As DataRow() = dtSites.Select("NOM_FICHIER = '" & dr("NOM_FICHIER").ToString.Replace("'", "''") & "'")
                    'Le 1er rapport de conformité non null
                    For Each rowConformite As DataRow In rowsConformite
                        ' Takes the first non-empty conformity report among all rows of this file,
                        ' not only the current row.
                        If Not IsEmpty(rowConformite("RAPPORT_CONFORMITE"), True) Then
                            strRapportConformite = rowConformite("RAPPORT_CONFORMITE").ToString
                            Exit For
                        End If
                    Next

                    'Intégrable
                    If Not IsEmpty(dr("INTEGRABLE"), True) Then
                        drGrille("INTEGRABLE") = dr("INTEGRABLE")
                    End If

                    '''''''''''''''''''''''''''''''''''
                    If IsEmpty(strRapportConformite, True) Then
                        ' Without a conformity report, the restriction text is shown when any row
                        ' of the file has RESTRICTION True; otherwise COMMENTAIRES stays empty.
                        If General.SelectionTable(dtSites, "NOM_FICHIER = '" & TransformeCStr(dr("NOM_FICHIER"), False, True).Replace("'", "''") & "' AND RESTRICTION = True", "").Length > 0 Then
                            drGrille("COMMENTAIRES") = gstrTexteRestrictionAffichage
                        End If
                    Else
                        drGrille("COMMENTAIRES") = strRapportConformite
                    End If
                    '''''''''''''''''''''''''''''''''''

                    If Releve.IsFichierDejaIntegre(Path.Combine(TurboDLL.General.gstrCheminAFB, CStr(dr("NOM_FICHIER")))) Is Nothing Then
                        ' A Nothing result from IsFichierDejaIntegre for the file's path under
                        ' gstrCheminAFB means the file is not yet integrated.
                        drGrille("DEJA_INTEGRE") = "non"
                    Else
                        drGrille("DEJA_INTEGRE") = "oui"
                    End If

                    '''''''''''''''''''''''''''''''''''Type de message

                    Dim typeInfo As String = String.Empty
                    ' The first non-empty type other than "Extrait Vide" is kept, and a second,
                    ' different type turns the value into "Multiple". Example: A, Extrait Vide, A
                    ' gives "A"; A then B gives "Multiple"; no usable type gives "Type inconnu".
                    Dim rowTypeInfo As DataRow() = dtSites.Select("NOM_FICHIER = '" & dr("NOM_FICHIER").ToString.Replace("'", "''") & "'")

                    For Each rowInfo As DataRow In rowTypeInfo
                        If Not IsEmpty(rowInfo("TYPE_EXTRAIT"), True) AndAlso rowInfo("TYPE_EXTRAIT").ToString <> "Extrait Vide" Then
                            If typeInfo <> String.Empty AndAlso typeInfo <> rowInfo("TYPE_EXTRAIT").ToString Then
                                typeInfo = "Multiple"
                                Exit For
                            Else
                                typeInfo = rowInfo("TYPE_EXTRAIT").ToString
                            End If
                        End If
                    Next

                    drGrille("TYPE_INFO") = If(typeInfo = String.Empty, "Type inconnu", typeInfo)
                    '''''''''''''''''''''''''''''''''''
                    drGrille("CODE_OPERATION") = dr("CODE_OPERATION")
                    ' The grid's CODE_ENREGISTREMENT column receives the source TYPE_ID, not the
                    ' source CODE_ENREGISTREMENT tested above.
                    drGrille("CODE_ENREGISTREMENT") = dr("TYPE_ID")
                    drGrille("NB_ECRITURES") = dr("NB_ECRITURES_FICHIER")

                    TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).Table.Rows.Add(drGrille)

                    '''''''''''''''''''''''''''''''''''
                    If CInt(drGrille("ID_INFO")) = gintIdElementSelectionne Then
                        ' ID_INFO is a position counter, so the selection comes back by order of
                        ' insertion, not by file name.
                        currentRow = TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).Table.Rows.IndexOf(drGrille)
                        blnTrouve = True
                    End If

                    ' Recorded only after a row is added, which is what makes the
                    ' adjacent-duplicate check above work.
                    NomFichiers = CStr(dr("NOM_FICHIER"))

                End If

            Next

            TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If  ' Fin datatableGrid existant

        ' Any exception here, such as missing search parameters, leaves the view's RowFilter as it
        ' was.
        Try

            If Not DirectCast(parametresRecherches(1), Boolean) Then
                ' "DEJA_INTEGRE='non'" shows only files not yet integrated; "1=1" matches every
                ' row and so removes the filter.
                TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).RowFilter = "DEJA_INTEGRE='non'"
            Else
                TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).RowFilter = "1=1"
            End If

        Catch ex As Exception

        End Try

        ' Both counts are checked because the filter can hide every row of a non-empty table.
        If (TryCast(gcFrame2SMRInfoCompl.DataSource, DataView).Table.Rows.Count = 0 OrElse (gvFrame2SMRInfoCompl.RowCount = 0)) Then
            Call DataGridAfficherPanelAucunElements(True, gcFrame2SMRInfoCompl, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            Call DataGridAfficherPanelAucunElements(False, gcFrame2SMRInfoCompl, "Aucun élément sélectionné.", True)
        End If

        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRInfoCompl)
        Else
            If blnTrouve = True Then
                gvFrame2SMRInfoCompl.FocusedRowHandle = gvFrame2SMRInfoCompl.GetRowHandle(currentRow)
                gvFrame2SMRInfoCompl.SelectRow(gvFrame2SMRInfoCompl.GetRowHandle(currentRow))
            End If
        End If

        ' Stores the focused row's ID_INFO so the next refresh can focus the same position again.
        gintIdElementSelectionne = CInt(gvFrame2SMRInfoCompl.GetFocusedRowCellValue("ID_INFO"))

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim NbFichierRow As String

        If rowCounter > 0 Then
            ' rowCounter counts every file added, whatever the filter, so it can exceed the number
            ' of visible rows.
            NbFichierRow = rowCounter & " " & Traduire("fichier(s) sélectionné(s).")
        Else
            NbFichierRow = Traduire("Aucun fichier sélectionné.")
        End If

        StatusBarChangerTexte(NbFichierRow, Brushes.Black, Nothing, False, False)

        'Toolbar change état des boutons

        ToolbarActiverBouton("PREPARER_REMISE", False)

        'Mise à jour du détail
        DetailMAJDetail()

        ' Intégration automatique des relevés présents dans le dossier
        Dim integrationAuto As Boolean = CBool(GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SEPAmail", "IntegrationAuto", "False"))
        ' ToTable copies only the rows the view currently shows, so files hidden by the filter are
        ' not counted.
        Dim nbFichiermanquant As Integer = CType(gcFrame2SMRInfoCompl.DataSource, DataView).ToTable.Select("DEJA_INTEGRE = 'non'").Length
        ' The wait dialog opens only when the INI setting is on, at least one visible file is not
        ' yet integrated and gblnIntegrationSMREffectuee is False. ShowDialog blocks until the
        ' form closes, and the form is disposed afterwards.
        If integrationAuto = True AndAlso nbFichiermanquant > 0 AndAlso gblnIntegrationSMREffectuee = False Then
            Dim dlgAttente As New FormAttenteUtilisateur(725, False, False)

            dlgAttente.lblTitreAttente.Text = "Intégration des SEPAmail Reports"
            dlgAttente.lblDescriptionTache.Text = "Traitement en cours ..."
            dlgAttente.ShowDialog()
            dlgAttente.Dispose()
        End If
        ' Reset on every call, so a True value only suppresses the automatic integration of the
        ' next refresh.
        gblnIntegrationSMREffectuee = False
    End Sub

#End Region

End Module
