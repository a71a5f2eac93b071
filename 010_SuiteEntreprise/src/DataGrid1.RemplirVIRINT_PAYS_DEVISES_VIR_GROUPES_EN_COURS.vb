Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.NavigateurWeb
Imports TurboDLL.AccesModules.PREFERENCES
Imports TurboDLL.General

Partial Module DataGrid1
#Region "Propriétés DataGrid1"
#End Region

#Region "Procédures de chargement des grilles VIREMENT INTERNATIONAL"

    ' Méthode permettant de charger le datagrid de la Table : VIRINT_PAYS_DEVISES
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_PAYS_DEVISES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim intCompteurParcours As Integer
        Dim intCompteurLigneCharges As Integer = 0
        Dim intIndexLignePaysDevise As Integer = 0
        Dim drParcoursDemandeEnCours As DataRow
        Dim drParcoursDemandeTraitee As DataRow
        Dim dt As New DataTable
        Dim strTexteInformationUsagerUtilisateur As String
        Dim blnIdDemandeTrouve As Boolean

        ' Init : Compteur de lignes chargées
        intCompteurLigneCharges = 0

        ' Idem lors d'un clic sur le datagrid : on récupère le nouvel ID sélectionné
        blnIdDemandeTrouve = False

        ' Si la chaine remplie est vide, colle à la requete initialisée
        If strRequeteSQL = Nothing Then
            ' The default query joins each country to its currency through ID_DEVISE, giving one
            ' row per country.
            strRequeteSQL = "SELECT * FROM DEVISE, PAYS WHERE PAYS.ID_DEVISE=DEVISE.ID_DEVISE;"
        End If
        ' On récupére les données de la requete dans un table Datatable

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Si on a récupéré une DATATABLE valide
        If DataTableGrid IsNot Nothing Then
            ' Optimisation
            TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.BeginLoadData()
            ' Set after BeginLoadData and cleared after EndLoadData, so it is True exactly while
            ' rows are being added.
            blnGrilleEnCoursDeChargement = True

            ' On parcours la datatable obtenue et on rempli chaque ligne du datagrid
            For Each drParcoursDemandeTraitee In DataTableGrid.Rows
                ' The label must be a non-null string for DirectCast to succeed. The "<Tous Pays>"
                ' entry is never added to this grid.
                If DirectCast(drParcoursDemandeTraitee("DEV_INTITULE_PAYS"), String) <> "<Tous Pays>" Then

                    ' On intègre dans la table DATATABLE du DATAGRID, les données récupérées de requete
                    drParcoursDemandeEnCours = TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.NewRow()

                    ' On mémorise l'id pays
                    drParcoursDemandeEnCours("ID_PAYS_DEVISES") = drParcoursDemandeTraitee("ID_PAYS")

                    ' IMAGE
                    drParcoursDemandeEnCours("IMAGE") = "0"

                    ' INTITULE PAYS
                    drParcoursDemandeEnCours("DEV_INTITULE_PAYS") = UCase(DirectCast(drParcoursDemandeTraitee("DEV_INTITULE_PAYS"), String))

                    ' ISO PAYS
                    drParcoursDemandeEnCours("DEV_ISO_PAYS") = UCase(DirectCast(drParcoursDemandeTraitee("DEV_ISO_PAYS"), String))

                    ' INTITULE DEVISE
                    drParcoursDemandeEnCours("DEV_INTITULE_DEVISE") = UCase(DirectCast(drParcoursDemandeTraitee("DEV_INTITULE_DEVISE"), String))

                    ' ISODEVISE
                    drParcoursDemandeEnCours("DEV_ISO_DEVISE") = UCase(DirectCast(drParcoursDemandeTraitee("DEV_ISO_DEVISE"), String))

                    ' DECIMALE
                    drParcoursDemandeEnCours("DEV_DECIMALE") = Integer.Parse(Trim(drParcoursDemandeTraitee("DEV_DECIMALE")))

                    ' TAUX INDICATIF
                    drParcoursDemandeEnCours("DEV_TAUX") = drParcoursDemandeTraitee("DEV_TAUX")

                    ' On intégre la ligne structurée dans le datagrid via la datatable
                    TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.Rows.Add(drParcoursDemandeEnCours)

                    ' Si l'élément à rechercher est trouvé, on se met dessus
                    If CInt(drParcoursDemandeEnCours("ID_PAYS_DEVISES")) = gintIdElementSelectionne Then
                        ' IndexOf gives the position in the underlying DataTable, not in the view.
                        ' GetRowHandle turns that data-source index into a view handle, so sorting
                        ' or grouping in the view does not move the focus to the wrong row.
                        intIndexLignePaysDevise = TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.Rows.IndexOf(drParcoursDemandeEnCours)
                        ' gintIdElementSelectionne still holds the id kept from the previous load,
                        ' so the old selection is found while the new rows are being added.
                        blnIdDemandeTrouve = True
                    End If
                End If
            Next
            ' On continue le compteur 
            intCompteurLigneCharges = TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.Rows.Count

            ' Fin de l'optimisation
            TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' S'il n'y a aucune données dans la table
        If TryCast(gcFrame2VirIntPaysDevises.DataSource, DataView).Table.Rows.Count = 0 Then
            ' True shows the empty-grid panel; the call below with False hides it again.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntPaysDevises, "Aucun élément sélectionné.", True)

            ' On réinitialise l'id sélectionné
            gintIdElementSelectionne = -1

            ' On affiche le nb d'éléments dans la barre d'état
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            ' Leaving here skips the status count and the read-back of the focused id, so
            ' gintIdElementSelectionne stays -1 for the next load.
            Exit Sub
        Else
            ' When the previous id is not among the new rows, neither branch sets the focus. The
            ' id read back afterwards then comes from whatever row the grid has focused.
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntPaysDevises, "Aucun élément sélectionné.", True)

            ' Le focus ne peut se faire que s'il y a un enregistrement au moins.
            If gintIdElementSelectionne = -1 Then
                ' On cible le premier enregistrement
                ' On sélectionne ligne par ligne chaque ligne
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntPaysDevises)
            ElseIf blnIdDemandeTrouve Then
                ' On cible la ligne
                gvFrame2VirIntPaysDevises.FocusedRowHandle = gvFrame2VirIntPaysDevises.GetRowHandle(intIndexLignePaysDevise)

                ' On sélectionne ligne par ligne chaque ligne
                gvFrame2VirIntPaysDevises.SelectRow(gvFrame2VirIntPaysDevises.GetRowHandle(intIndexLignePaysDevise))
            End If
        End If

        ' Contient l'index de l'enregistrement sélectionné
        gintIdElementSelectionne = gvFrame2VirIntPaysDevises.GetFocusedRowCellValue("ID_PAYS_DEVISES")

        ' On affiche le nb d'éléments dans la barre d'état
        strTexteInformationUsagerUtilisateur = intCompteurLigneCharges & " " & Traduire("pays et devise(s) renseigné(s).")
        ' The count is the total number of rows in the grid's table after loading, not only the
        ' rows added by this call.
        StatusBarChangerTexte(strTexteInformationUsagerUtilisateur, Brushes.Black, Nothing, False, False)
    End Sub

    ' Méthode permettant de charger le datagrid de la Table : VIRINT_VIREMENTS_GROUPES
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_VIREMENTS_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim intCompteurParcours As Integer
        Dim drParcoursDemandeEnCours As DataRow
        Dim drParcoursDemandeTraitee As DataRow
        Dim strMessage As String
        Dim blnDeviseToutesIdentiques As Boolean = False
        Dim intIndexLigneSelectionne As Integer
        Dim blnIdDemandeTrouve As Boolean
        Dim strDeviseTrouve As String = ""
        Dim intNbDecimale As Integer = 2
        Dim strDeviseAncienne As String
        Dim dtDemande As New DataTable
        Dim blnDevisePremiereLigne As Boolean = True
        Dim intCompteurLigneChargees As Integer = 0
        ' Example: amounts 100, 250.5 and 49.5 in one currency give a count of 3 and a total of
        ' 400, shown with that currency's decimals.
        Dim tabTotaux(1) As Double
        tabTotaux(0) = 0 'Nombre de virements
        tabTotaux(1) = 0 'Montant total

        ' Init
        intCompteurParcours = 0

        ' Idem lors d'un clic sur le datagrid : on récupère le nouvel ID sélectionné
        blnIdDemandeTrouve = False

        ' On récupére les données de la requete dans un table Datatable
        If Not strRequeteSQL = Nothing Then

            ' The result goes to a local table. Without a query, dtDemande stays the empty table
            ' created above, so the loop adds no row.
            dtDemande = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Si on a récupéré une DATATABLE valide
        If dtDemande IsNot Nothing Then
            ' Optimisation
            TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            ' On parcours la datatable obtenue et on rempli chaque ligne du datagrid
            For Each drParcoursDemandeTraitee In dtDemande.Rows
                ' On intègre dans la table DATATABLE du DATAGRID, les données récupérées de requete
                drParcoursDemandeEnCours = TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.NewRow()

                ' Every source row is counted, whatever its currency.
                tabTotaux(0) = tabTotaux(0) + 1

                ' On mémorise le numéro du virement
                drParcoursDemandeEnCours("VIR_NUM") = intCompteurLigneChargees

                ' IMAGE
                drParcoursDemandeEnCours("IMAGE") = 0

                ' NOM SOCIETE
                drParcoursDemandeEnCours("SOC_NOM") = "Societe"

                ' CODE BENEFICIAIRE
                drParcoursDemandeEnCours("BENEF_CODE") = drParcoursDemandeTraitee("BENEF_CODE")

                ' RAISON SOCIALE
                drParcoursDemandeEnCours("VIR_RS") = drParcoursDemandeTraitee("BENEF_RS")

                ' MONTANT
                drParcoursDemandeEnCours("VIR_MONTANT") = drParcoursDemandeTraitee("BENEF_MONTANT")

                ' VIR REPERE
                drParcoursDemandeEnCours("VIR_REPERE") = drParcoursDemandeTraitee("BENEF_REPERE")

                ' DOMICILIATION NUM COMPTE
                drParcoursDemandeEnCours("VIR_AGENCE") = IIf(Not drParcoursDemandeTraitee("DOB_AGENCE") Is DBNull.Value, drParcoursDemandeTraitee("DOB_AGENCE"), "")

                ' IBAN Format
                If Not (drParcoursDemandeTraitee("DOB_IBAN") Is DBNull.Value) AndAlso DirectCast(drParcoursDemandeTraitee("DOB_IBAN"), String) <> "" AndAlso Not (drParcoursDemandeTraitee("DOB_TYPE") Is DBNull.Value) AndAlso DirectCast(drParcoursDemandeTraitee("DOB_TYPE"), String) <> "" AndAlso Not (drParcoursDemandeTraitee("BENEF_CODEPAYS") Is DBNull.Value) AndAlso DirectCast(drParcoursDemandeTraitee("BENEF_CODEPAYS"), String) <> "" Then
                    ' Formatting is done only when IBAN, account type and beneficiary country are
                    ' all non-null and non-empty. If any one is missing, the column gets an empty
                    ' string.
                    drParcoursDemandeEnCours("VIR_IBAN_FORMAT") = GeneralFormaterIbanBban(drParcoursDemandeTraitee("DOB_IBAN"), drParcoursDemandeTraitee("DOB_TYPE"), drParcoursDemandeTraitee("BENEF_CODEPAYS"))
                Else
                    drParcoursDemandeEnCours("VIR_IBAN_FORMAT") = ""
                End If

                ' IBAN
                drParcoursDemandeEnCours("VIR_IBAN") = IIf(Not drParcoursDemandeTraitee("DOB_IBAN") Is DBNull.Value, drParcoursDemandeTraitee("DOB_IBAN"), "")

                ' TYPE COMPTE
                drParcoursDemandeEnCours("VIR_TYPE") = IIf(Not drParcoursDemandeTraitee("DOB_TYPE") Is DBNull.Value, drParcoursDemandeTraitee("DOB_TYPE"), "")

                ' TEL
                drParcoursDemandeEnCours("VIR_TEL") = drParcoursDemandeTraitee("BENEF_TEL")

                ' ID BENEF
                drParcoursDemandeEnCours("ID_BENEF") = drParcoursDemandeTraitee("BENEFICIAIRE.ID_BENEF")

                ' ADRESSE 1
                drParcoursDemandeEnCours("VIR_AD1") = drParcoursDemandeTraitee("BENEF_AD1")

                ' ADRESSE 2
                drParcoursDemandeEnCours("VIR_AD2") = drParcoursDemandeTraitee("BENEF_AD2")

                ' ADRESSE 3
                drParcoursDemandeEnCours("VIR_AD3") = drParcoursDemandeTraitee("BENEF_AD3")

                ' ID SOCIETE
                drParcoursDemandeEnCours("SOC_CODE") = drParcoursDemandeTraitee("SOC_CODE")

                ' ID DOMICILIATION
                drParcoursDemandeEnCours("DOB_CODE") = IIf(Not drParcoursDemandeTraitee("DOMICILIATION_BENEFICIAIRE.DOB_CODE") Is DBNull.Value, drParcoursDemandeTraitee("DOMICILIATION_BENEFICIAIRE.DOB_CODE"), "")

                ' EMAIL
                drParcoursDemandeEnCours("VIR_MAIL") = drParcoursDemandeTraitee("BENEF_MAIL")

                ' REF OPERATION
                drParcoursDemandeEnCours("VIR_REF_OPE") = drParcoursDemandeTraitee("BENEF_REF_OPE")

                ' BQE NOM
                drParcoursDemandeEnCours("VIR_BQE_NOM") = IIf(Not drParcoursDemandeTraitee("BQE_NOM") Is DBNull.Value, drParcoursDemandeTraitee("BQE_NOM"), "")

                ' CODE PAYS
                drParcoursDemandeEnCours("VIR_BENEF_CODEPAYS") = drParcoursDemandeTraitee("BENEF_CODEPAYS")

                ' ID NATIONAL
                drParcoursDemandeEnCours("VIR_IDNAT") = drParcoursDemandeTraitee("BENEF_IDNAT")

                ' ECO
                drParcoursDemandeEnCours("VIR_ECO") = drParcoursDemandeTraitee("BENEF_ECO")

                ' MODE REGLEMENT
                drParcoursDemandeEnCours("VIR_MODE_REG") = drParcoursDemandeTraitee("BENEF_MODE_REG")

                ' FRAIS
                drParcoursDemandeEnCours("VIR_FRAIS") = drParcoursDemandeTraitee("BENEF_FRAIS")

                ' CODE PAYS BDF
                drParcoursDemandeEnCours("VIR_CODEPAYS_BDF") = drParcoursDemandeTraitee("BENEF_CODEPAYS_BDF")

                ' MOTIF 1
                drParcoursDemandeEnCours("VIR_MOTIF1") = drParcoursDemandeTraitee("BENEF_MOTIF1")

                ' MOTIF 2
                drParcoursDemandeEnCours("VIR_MOTIF2") = drParcoursDemandeTraitee("BENEF_MOTIF2")

                ' MOTIF 3
                drParcoursDemandeEnCours("VIR_MOTIF3") = drParcoursDemandeTraitee("BENEF_MOTIF3")

                ' MOTIF 4
                drParcoursDemandeEnCours("VIR_MOTIF4") = drParcoursDemandeTraitee("BENEF_MOTIF4")

                ' ADRESSE BANQUE 1
                drParcoursDemandeEnCours("VIR_BQE_AD1") = IIf(Not drParcoursDemandeTraitee("BQE_AD1") Is DBNull.Value, drParcoursDemandeTraitee("BQE_AD1"), "")

                ' ADRESSE BANQUE 2
                drParcoursDemandeEnCours("VIR_BQE_AD2") = IIf(Not drParcoursDemandeTraitee("BQE_AD2") Is DBNull.Value, drParcoursDemandeTraitee("BQE_AD2"), "")

                ' ADRESSE BANQUE 3
                drParcoursDemandeEnCours("VIR_BQE_AD3") = IIf(Not drParcoursDemandeTraitee("BQE_AD3") Is DBNull.Value, drParcoursDemandeTraitee("BQE_AD3"), "")

                ' BANQUE BIC 
                drParcoursDemandeEnCours("VIR_BQE_BIC") = IIf(Not drParcoursDemandeTraitee("BQE_BIC") Is DBNull.Value, drParcoursDemandeTraitee("BQE_BIC"), "")

                ' BANQUE CODE PAYS
                drParcoursDemandeEnCours("VIR_BQE_CODEPAYS") = IIf(Not drParcoursDemandeTraitee("BQE_CODEPAYS") Is DBNull.Value, drParcoursDemandeTraitee("BQE_CODEPAYS"), "")

                ' DEVISE
                drParcoursDemandeEnCours("VIR_DEVISE") = drParcoursDemandeTraitee("BENEF_DEVISE")

                ' DECIMALE
                drParcoursDemandeEnCours("VIR_NBDECIMALE") = drParcoursDemandeTraitee("BENEF_NBDECIMALE")

                'Id Banque
                If Not (drParcoursDemandeTraitee("DOB_IBAN") Is DBNull.Value) Then
                    ' Whether the bank id is copied depends on DOB_IBAN being non-null, not on any
                    ' bank column. Without an IBAN the id is 0.
                    drParcoursDemandeEnCours("ID_BANQUE") = drParcoursDemandeTraitee("Banque.ID_BANQUE")
                Else
                    drParcoursDemandeEnCours("ID_BANQUE") = 0
                End If

                ' ON TESTE LA COHERENCE DE LA DEVISE POUR L'AFFICHAGE DU RESUME DE LA REMISE
                ' TEST SUR TOUTES LES LIGNES : idem devise
                ' On passe à True pour rentrer la première fois dans le test
                If blnDevisePremiereLigne Then
                    ' Worked example for the currency check: with currencies EUR, EUR, USD, the
                    ' first row stores EUR and its decimals, the second matches, and the third
                    ' sets the flag to False. After that the check is skipped for every later row.
                    strDeviseAncienne = strDeviseTrouve
                    ' The stored currency is tested against "" before it is compared with the
                    ' current row. A row with an empty currency leaves the stored value empty, so
                    ' the next row is again treated as the first one.
                    Select Case strDeviseAncienne
                        ' Si on est à la première ligne, on stocke la devise pour faire un test par la suite
                        Case ""
                            strDeviseTrouve = drParcoursDemandeTraitee("BENEF_DEVISE")
                            ' The decimals come from the first row only. If no row is loaded, the
                            ' default of 2 is kept.
                            intNbDecimale = drParcoursDemandeTraitee("BENEF_NBDECIMALE")
                        ' On regarde si actuellement la devise de la ligne actuelle est la même que celle découverte
                        Case DirectCast(drParcoursDemandeTraitee("BENEF_DEVISE"), String)
                            ' Si c'est le cas, on passe à true, donc on continue dans le cas où plusieurs devises sont trouvées
                            blnDevisePremiereLigne = True
                        Case Else
                            ' Sinon, on passe à False, donc on va sur plusieurs devises trouvées
                            blnDevisePremiereLigne = False
                    End Select
                End If

                ' ON MEMORISE EN PLUS LE MONTANT DE TOUTES LES LES DEMANDES
                tabTotaux(1) = tabTotaux(1) + CDbl(drParcoursDemandeTraitee("BENEF_MONTANT"))
                ' The counter goes up after VIR_NUM is assigned, so rows are numbered 0, 1, 2 in
                ' the order the query returns them. The selection match below relies on VIR_NUM,
                ' so a row gets back its number only if the order is the same as on the previous
                ' load.
                intCompteurLigneChargees = intCompteurLigneChargees + 1

                ' On intégre la ligne structurée dans le datagrid via la datatable
                TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.Rows.Add(drParcoursDemandeEnCours)

                ' Si l'élément à rechercher est trouvé, on se met dessus
                If CInt(drParcoursDemandeEnCours("VIR_NUM")) = gintIdElementSelectionne Then
                    ' This is a DataTable position, converted with GetRowHandle below so that view
                    ' sorting does not change which row gets the focus.
                    intIndexLigneSelectionne = TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.Rows.IndexOf(drParcoursDemandeEnCours)
                    blnIdDemandeTrouve = True
                End If
            Next

            ' Fin de l'optimisation
            TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' S'il n'y a aucune données dans la table
        If TryCast(gcFrame2VirIntVirGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntVirGroupes, "Aucun élément sélectionné.", True)

            ' On réinitialise l'id sélectionné
            gintIdElementSelectionne = -1

            ' Les boutons génération / Suppression ne sont pas visibles
            ToolbarActiverBouton("CREER_REMISE", False)

            ' On affiche le nb d'éléments dans la barre d'état
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            ' Leaving here skips the read-back of the focused id and the line that enables
            ' CREER_REMISE, so the button stays disabled while the grid is empty.
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntVirGroupes, "Aucun élément sélectionné.", True)

            ' Le focus ne peut se faire que s'il y a un enregistrement au moins.
            If gintIdElementSelectionne = -1 Then
                ' On cible le premier enregistrement
                ' On sélectionne ligne par ligne chaque ligne
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntVirGroupes)
            ElseIf blnIdDemandeTrouve Then
                ' On cible la ligne
                gvFrame2VirIntVirGroupes.FocusedRowHandle = gvFrame2VirIntVirGroupes.GetRowHandle(intIndexLigneSelectionne)
                ' On sélectionne ligne par ligne chaque ligne
                gvFrame2VirIntVirGroupes.SelectRow(gvFrame2VirIntVirGroupes.GetRowHandle(intIndexLigneSelectionne))
            End If
        End If

        ' Contient l'index de l'enregistrement sélectionné
        gintIdElementSelectionne = gvFrame2VirIntVirGroupes.GetFocusedRowCellValue("VIR_NUM")

        ' On affiche le nb d'éléments dans la barre d'état
        strMessage = tabTotaux(0) & " " & Traduire("virement(s) international(aux) sélectionné(s)")
        ' DEVISE ET TOTAUX
        If blnDevisePremiereLigne = True Then
            ' The total is shown only when every row has the same currency. The sum is still built
            ' when currencies differ, but printing it would add amounts in different units.
            strMessage = strMessage & " " & Traduire("pour un montant total de") & " " & FormaterMontant(tabTotaux(1), intNbDecimale) & " " & strDeviseTrouve
        End If
        ' The final period is added whether or not the total was shown.
        strMessage = strMessage & "."
        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)

        ' This line is reached only when at least one row is in the grid, because the empty case
        ' has already exited.
        Toolbar1.ToolbarActiverBouton("CREER_REMISE", True)
    End Sub

    ' Méthode permettant de charger le datagrid de la Table : VIRINT_EN_COURS
    Public Sub DatagridRemplirRafraichirDatagridVIRINT_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim intCompteurParcours As Integer
        Dim drParcoursDemandeEnCours As DataRow
        Dim drParcoursDemandeTraitee As DataRow
        Dim strMessage As String
        Dim blnDeviseToutesIdentiques As Boolean = False
        Dim intIndexLigneSelectionne As Integer
        Dim blnIdDemandeTrouve As Boolean
        Dim strDeviseTrouve As String = ""
        Dim intNbDecimale As Integer = 2
        Dim strDeviseAncienne As String
        Dim blnDevisePremiereLigne As Boolean = True
        ' Index 0 counts rows and index 1 sums amounts. The count is kept as a Double and printed
        ' as is in the status text.
        Dim tabTotaux(1) As Double
        tabTotaux(0) = 0 'Nombre de virements
        tabTotaux(1) = 0 'Montant total

        ' Init
        intCompteurParcours = 0

        ' Idem lors d'un clic sur le datagrid : on récupère le nouvel ID sélectionné
        blnIdDemandeTrouve = False

        ' On récupére les données de la requete dans un table Datatable
        If Not strRequeteSQL = Nothing Then
            ' The result replaces DataTableGrid, which the country and currency loader also reads
            ' and writes, since the field belongs to the module.
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            ' Without a query, the last result is emptied so the loop below adds no row. Rows
            ' already in the grid's own table are not touched here.
            DataTableGrid.BeginInit()
            DataTableGrid.Clear()
            DataTableGrid.EndInit()
        End If

        ' Si on a récupéré une DATATABLE valide
        If DataTableGrid IsNot Nothing Then
            ' Optimisation
            TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            ' On parcours la datatable obtenue et on rempli chaque ligne du datagrid
            For Each drParcoursDemandeTraitee In DataTableGrid.Rows
                ' On intègre dans la table DATATABLE du DATAGRID, les données récupérées de requete
                drParcoursDemandeEnCours = TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.NewRow()

                ' Every source row is counted, whatever its currency.
                tabTotaux(0) = tabTotaux(0) + 1

                ' On mémorise le numéro du virement
                drParcoursDemandeEnCours("VIR_NUM") = drParcoursDemandeTraitee("VIR_NUM")


                ' EXECUTION
                drParcoursDemandeEnCours("VIR_EXECUTION") = drParcoursDemandeTraitee("VIR_EXECUTION")

                ' MONTANT
                drParcoursDemandeEnCours("VIR_MONTANT") = drParcoursDemandeTraitee("VIR_MONTANT")
                ' The amount must convert to Double, so a DBNull amount stops the load at this
                ' row.
                tabTotaux(1) = tabTotaux(1) + CDbl(drParcoursDemandeTraitee("VIR_MONTANT"))

                ' REPERE
                drParcoursDemandeEnCours("VIR_REPERE") = drParcoursDemandeTraitee("VIR_REPERE")

                ' CODE BENEFICIAIRE
                drParcoursDemandeEnCours("BENEF_CODE") = drParcoursDemandeTraitee("BENEF_CODE")

                ' VIR RS
                drParcoursDemandeEnCours("VIR_RS") = drParcoursDemandeTraitee("VIR_RS")

                ' VIR REF OPE
                drParcoursDemandeEnCours("VIR_REF_OPE") = drParcoursDemandeTraitee("VIR_REF_OPE")

                ' DEVISE
                drParcoursDemandeEnCours("VIR_DEVISE") = drParcoursDemandeTraitee("VIR_DEVISE")

                ' DECIMALE
                drParcoursDemandeEnCours("VIR_NBDECIMALE") = drParcoursDemandeTraitee("VIR_NBDECIMALE")

                ' ON TESTE LA COHERENCE DE LA DEVISE POUR L'AFFICHAGE DU RESUME DE LA REMISE
                ' TEST SUR TOUTES LES LIGNES : idem devise
                ' On passe à True pour rentrer la première fois dans le test
                If blnDevisePremiereLigne Then
                    strDeviseAncienne = strDeviseTrouve
                    Select Case strDeviseAncienne
                        ' Si on est à la première ligne, on stocke la devise pour faire un test par la suite
                        Case ""
                            strDeviseTrouve = drParcoursDemandeTraitee("VIR_DEVISE")
                            intNbDecimale = drParcoursDemandeTraitee("VIR_NBDECIMALE")
                        ' On regarde si actuellement la devise de la ligne actuelle est la même que celle découverte
                        Case DirectCast(drParcoursDemandeTraitee("VIR_DEVISE"), String)
                            ' Si c'est le cas, on passe à true, donc on continue dans le cas où plusieurs devises sont trouvées
                            blnDevisePremiereLigne = True
                        Case Else
                            ' Sinon, on passe à False, donc on va sur plusieurs devises trouvées
                            blnDevisePremiereLigne = False
                    End Select
                End If

                ' On intégre la ligne structurée dans le datagrid via la datatable
                TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.Rows.Add(drParcoursDemandeEnCours)

                ' Si l'élément à rechercher est trouvé, on se met dessus
                If CInt(drParcoursDemandeEnCours("VIR_NUM")) = gintIdElementSelectionne Then
                    ' This is a DataTable position, converted with GetRowHandle below so that view
                    ' sorting does not change which row gets the focus.
                    intIndexLigneSelectionne = TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.Rows.IndexOf(drParcoursDemandeEnCours)
                    blnIdDemandeTrouve = True
                End If
            Next

            ' Fin de l'optimisation
            TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' S'il n'y a aucune données dans la table
        If TryCast(gcFrame2VirIntEncours.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirIntEncours, "Aucun élément sélectionné.", True)

            ' On réinitialise l'id sélectionné
            gintIdElementSelectionne = -1

            ' On affiche le nb d'éléments dans la barre d'état
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            ' Leaving here skips the status count and the detail refresh, and
            ' gintIdElementSelectionne stays -1.
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirIntEncours, "Aucun élément sélectionné.", True)

            ' Le focus ne peut se faire que s'il y a un enregistrement au moins.
            If gintIdElementSelectionne = -1 Then
                ' On cible le premier enregistrement
                ' On sélectionne ligne par ligne chaque ligne
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirIntEncours)
            ElseIf blnIdDemandeTrouve Then
                ' On cible la ligne
                gvFrame2VirIntEncours.FocusedRowHandle = gvFrame2VirIntEncours.GetRowHandle(intIndexLigneSelectionne)
                ' On sélectionne ligne par ligne chaque ligne
                gvFrame2VirIntEncours.SelectRow(gvFrame2VirIntEncours.GetRowHandle(intIndexLigneSelectionne))
            End If
        End If

        ' Contient l'index de l'enregistrement sélectionné
        gintIdElementSelectionne = gvFrame2VirIntEncours.GetFocusedRowCellValue("VIR_NUM")

        ' On affiche le nb d'éléments dans la barre d'état
        strMessage = tabTotaux(0) & " " & Traduire("virement(s) international(aux) sélectionné(s)")
        ' DEVISE ET TOTAUX
        If blnDevisePremiereLigne = True Then
            ' The total is shown only when every row has the same currency, using the decimals
            ' taken from the first row.
            strMessage = strMessage & " " & Traduire("pour un montant total de") & " " & FormaterMontant(tabTotaux(1), intNbDecimale) & " " & strDeviseTrouve
        End If
        strMessage = strMessage & "."
        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)

        ' The details are refreshed only after a load that leaves at least one row.
        Details.DetailMAJDetail()
    End Sub

#End Region


End Module
