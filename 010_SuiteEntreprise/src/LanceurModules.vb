' Decides which company the selected module will work on, and whether the module may open at all.
' LanceurModulesSuppressionSociete calls LanceurModuleTestSociete. That first calls
' LanceurModulesTestSocieteParametree, which fills the shared DataTableSociete with the companies
' configured for the module. It then calls LanceurModulesAuMoinsUneSocieteNonUtilisee, which reads
' that table and so must run after it; it keeps or switches the selected company to one that no
' other user holds in the connexion table. When the selection changes, or is kept but lacks access
' to the current module, LanceurModulesMAJSocieteSelectionneeAccesModule rebuilds the per-company
' module access flags. When no company is configured or none is free,
' LanceurModulesTestAffichePopupSociete asks the user and moves the navigation bar, remembering
' one answer across calls in blnAfficherMessageNouvelleSociete.
#Region "Imports"

Imports System.Windows.Forms
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors

#End Region ' Imports

Module LanceurModules

#Region "Déclarations"

    Private BoutonModule As SimpleButton

    Private DataSet As New DataSet                          'Déclaration d'un nouveau dataset. Ce dataset sera utilisé pour interroger la base de données
    Private ObjConn As OleDbConnection
    ''' <summary>
    ''' Filled by LanceurModulesTestSocieteParametree with one row per configured company, ordered
    ''' by name, with SOC_CODE in column 0 and SOC_NOM in column 5.
    ''' LanceurModulesAuMoinsUneSocieteNonUtilisee reads it without reloading, so it holds whatever
    ''' the last parametre test left in it.
    ''' </summary>
    Private DataTableSociete As New DataTable
    Private DataTableCompte As New DataTable
    Private DataTableMAJ As New DataTable
    ''' <summary>
    ''' Holds the connexion rows with AccesSociete=1 that belong to other users; each query in
    ''' LanceurModulesAuMoinsUneSocieteNonUtilisee replaces its content.
    ''' </summary>
    Private DataTableConnexion As New DataTable

    ''' <summary>
    ''' Kept across popup calls. It is set to False when the user agrees to add a company from
    ''' another module, so the next call, made inside the Société module, skips the question and
    ''' opens the company form directly, then sets it back to True.
    ''' </summary>
    Private blnAfficherMessageNouvelleSociete As Boolean = True
#End Region ' Déclarations

#Region "Suppression Société"

    ''' <summary>
    ''' Builds a per-module query, runs it against the Société database and returns True when at
    ''' least one company is configured for the selected module. The result also replaces the shared
    ''' DataTableSociete.
    ''' </summary>
    Public Function LanceurModulesTestSocieteParametree(Optional ByVal blnModuleRFT As Boolean = False) As Boolean

#Region "Déclarations"

        Dim strstrSocieteParametree As String = "", strListeSocieteRestreinte As String = ""
        Dim strListeSocieteRestreinteWhere As String = ""

#End Region

#Region "Test Société Paramétrée"
        ' With company restriction on, the DOS_CODE filter comes in two forms: one ending in AND
        ' to slot in among the join conditions, and one starting with WHERE for the Société query,
        ' which has no other condition.
        If gblnRestreindreSociete Then
            strListeSocieteRestreinte = " DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ") AND "
            strListeSocieteRestreinteWhere = " WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ") "
        End If
        ' Each module case shares the same three-table join and differs only by the APPL_CODE
        ' filter. Grouping by SOC_NOM with FIRST() keeps one row per company name, so a company
        ' with two DOS_CODE rows under 'SCT' still gives a single row.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & " no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TPFW' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='GTVW' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='VIREUR' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='VIRINT' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='RFT' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SCT' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SMR' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SDD' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='B2B' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='GTAW' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                strstrSocieteParametree = "SELECT FIRST(domiciliation_societe.SOC_CODE)" & _
                ", FIRST(domiciliation_societe.DOS_CODE), FIRST(no_emetteur.DOS_CODE), " & _
                "FIRST(no_emetteur.APPL_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM domiciliation_societe, no_emetteur" & _
                ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strListeSocieteRestreinte & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' " & _
                "GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
            ' No query is set for Transmission, so the string stays empty, as it also does for any
            ' module not listed.
            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
            Case AccesModules.ListeModule.ModuleSociete.ValeurModule
                ' Repeats SOC_CODE and SOC_NOM so the six columns line up with the other queries,
                ' keeping SOC_CODE at index 0 and SOC_NOM at index 5, where later code reads them.
                strstrSocieteParametree = "SELECT FIRST(societe.SOC_CODE), " & _
                "FIRST(societe.SOC_CODE), FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM)" & _
                ", FIRST(societe.SOC_CODE), FIRST(societe.SOC_NOM) FROM societe " & strListeSocieteRestreinteWhere & _
                " GROUP BY societe.SOC_NOM ORDER BY societe.SOC_NOM;"
        End Select
#End Region

        DataTableSociete = Nothing
        ' The query always goes to the Société database, whatever module is selected.
        DataTableSociete = BaseDeDonnees.RecupererDonneesBase(strstrSocieteParametree, AccesModules.ListeModule.ModuleSociete.BDD)
        'Récupérer les identifiants d'accès pour les sociétés de ce module


        If Not DataTableSociete Is Nothing AndAlso DataTableSociete.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True when the selected company or, failing that, another configured company is not
    ''' held by another user, and makes that company the selection. The function name serves as the
    ''' return value, so it stays False unless the loop below sets it or the early Return runs.
    ''' </summary>
    Public Function LanceurModulesAuMoinsUneSocieteNonUtilisee() As Boolean
        Dim blnSocieteUtilisee As Boolean = False
        Dim blnLigneTrouve As Boolean, blnSocieteSelectionneeDisponible As Boolean
        Dim compteur As Integer, Compteur2 As Integer
        Dim strrequete As String
        Dim dtr As DataRow = Nothing, dtrConnexion As DataRow = Nothing
        compteur = 0 : Compteur2 = 0
        blnLigneTrouve = False : blnSocieteSelectionneeDisponible = False


        'Tester si l'entreprise n'est pas utilisée dans un module quelconque
        strrequete = "SELECT connexion.idModule, connexion.idSociete, connexion.IdConnexion, connexion.AccesSociete" & _
        ", connexion.idUtilModif, connexion.Heure FROM connexion WHERE connexion.idSociete=" & _
        gintSocieteSelectionne & " AND connexion.AccesSociete=1 AND connexion.idUtilisateur<>'" & _
        gintIdUtilisateur & "' ;"

        DataTableConnexion.Reset()
        DataTableConnexion = BaseDeDonnees.RecupererDonneesBase(strrequete, BaseDeDonnees.ListeBDD.CONNEXION)

        'Si la base contient une ligne
        If Not DataTableConnexion.Rows.Count = 0 Then
            blnLigneTrouve = True
        Else
            blnLigneTrouve = False
        End If


        'Si c'est la dernière entreprise dans la liste alors ont ne cherche pas si il en existe
        'une autre de dispo car c'est la seule
        For Each dtr In DataTableSociete.Rows
            ' compteur follows the row index alongside For Each. The test tells whether the
            ' selected company is among those configured for this module. DirectCast needs column
            ' 0 to hold a boxed Integer.
            If DirectCast(DataTableSociete.Rows(compteur).Item(0), Integer) = gintSocieteSelectionne Then
                blnSocieteSelectionneeDisponible = True
            End If
            compteur = compteur + 1
        Next

        'si il n'y a pas de ligne trouvée alors ont change de société
        If blnLigneTrouve = False And blnSocieteSelectionneeDisponible = True Then


            'Check que la société actuel n'a pas été utilisée avant de la laisser sélectionnée
            If Not AccesModules.AccesModule.Societe.AccesAutoriser(gstrModuleSelectionne) Then
                LanceurModulesMAJSocieteSelectionneeAccesModule()
            End If
            ' Keeping the current selection ends the search here. The wider query below runs only
            ' when another user holds the selected company or it is not configured for this
            ' module.
            Return True
        End If


        'Lancer un Test pour chaque enregistrement

        strrequete = "SELECT connexion.idModule, connexion.idSociete, connexion.IdConnexion, connexion.AccesSociete" & _
        ", connexion.idUtilModif, connexion.Heure FROM connexion WHERE connexion.AccesSociete=1 AND connexion.idUtilisateur <> '" & _
        gintIdUtilisateur & "';"

        DataTableConnexion.Reset()
        ' This second query drops the company filter, so it returns every company held by another
        ' user.
        DataTableConnexion = BaseDeDonnees.RecupererDonneesBase(strrequete, BaseDeDonnees.ListeBDD.CONNEXION)

        dtr = Nothing
        compteur = 0
        ' Companies are scanned in name order, and the first one with no matching connexion row
        ' wins. For companies 3 and 7, with another user holding 3, company 7 is chosen.
        For Each dtr In DataTableSociete.Rows
            dtrConnexion = Nothing
            Compteur2 = 0
            ' Reset for each company. It becomes True when any connexion row's idSociete, column
            ' 1, equals the company's SOC_CODE, column 0.
            blnSocieteUtilisee = False

            'Récupérer l'enregistrement dans la table connexion
            For Each dtrConnexion In DataTableConnexion.Rows
                'si l'enregistrement de la table société correspond à l'enregistrement de la table connexion

                If DirectCast(DataTableSociete.Rows(compteur).Item(0), Integer) = DirectCast(DataTableConnexion.Rows(Compteur2).Item(1), Integer) Then

                    blnSocieteUtilisee = True
                End If
                Compteur2 = Compteur2 + 1
            Next
            If blnSocieteUtilisee = False Then

                LanceurModulesAuMoinsUneSocieteNonUtilisee = True
                Exit For
            End If

            ' compteur is advanced only after the test, so after Exit For it still points at the
            ' free company's row, which is read below.
            compteur = compteur + 1

        Next
        ' The selection changes only when a free company was found: its code and name become the
        ' global selection, and the access flags are rebuilt for it.
        If LanceurModulesAuMoinsUneSocieteNonUtilisee = True Then
            gintSocieteSelectionne = DirectCast(DataTableSociete.Rows(compteur).Item(0), Integer)
            gstrSocieteSelectionne = DataTableSociete.Rows(compteur).Item(5).ToString

            LanceurModulesMAJSocieteSelectionneeAccesModule()

        End If
    End Function

    ''' <summary>
    ''' Rebuilds the AccesModule.Societe flags from the emitter numbers of the selected company. The
    ''' query has no GROUP BY, so each domiciliation and application pair gives its own row, and
    ''' several rows may set the same flag.
    ''' </summary>
    Public Sub LanceurModulesMAJSocieteSelectionneeAccesModule()
        'Déclarations & initialisations
        Dim intCompteur As Integer = 0 'Compteur pour parcourir l'ensemble des enregistrements
        Dim dtrMAJ As DataRow
        Dim strTypeModule As String

        'Recuperer tous les droits d'accès des BDDs de la société sélectionnée dans le mainform

        Dim strRequete As String
        strRequete = "SELECT domiciliation_societe.SOC_CODE" & _
        ", domiciliation_societe.DOS_CODE, no_emetteur.DOS_CODE, " & _
        "no_emetteur.APPL_CODE, societe.SOC_CODE, societe.SOC_NOM FROM domiciliation_societe, no_emetteur" & _
        ", societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND " & _
        "domiciliation_societe.SOC_CODE=" & gintSocieteSelectionne & ";"

        DataTableMAJ.Reset()
        DataTableMAJ = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD)

        ' Réinitialise les droits d'accès
        AccesModules.AccesModule.Societe.InitialiserAccesModule()
        ' Mise-à-jour des droits d'accès
        intCompteur = 0 'Reinitialisation du compteur pour parcourir l'ensemble des enregistrements
        ' With no row for the company, no flag is set after the reset.
        If DataTableMAJ.Rows.Count <> 0 Then

            For Each dtrMAJ In DataTableMAJ.Rows


                ' Column 3 is no_emetteur.APPL_CODE, and intCompteur walks the rows in step with
                ' For Each. Only the eight codes below set a flag; any other code is passed over.
                strTypeModule = DataTableMAJ.Rows(intCompteur).Item(3).ToString
                intCompteur = intCompteur + 1
                Select Case strTypeModule

                    Case "TPFW"
                        AccesModules.AccesModule.Societe.Portefeuille = True
                    Case "GTVW"
                        AccesModules.AccesModule.Societe.Virement = True
                    Case "GTAW"
                        AccesModules.AccesModule.Societe.Prelevement = True
                    Case "TRVW"
                        AccesModules.AccesModule.Societe.Releve = True
                    Case "VIREUR"
                        AccesModules.AccesModule.Societe.VirementEuropeen = True
                    Case "VIRINT"
                        AccesModules.AccesModule.Societe.VirementInternational = True
                    Case "RFT"
                        AccesModules.AccesModule.Societe.MT101 = True
                    Case "SCT"
                        AccesModules.AccesModule.Societe.SCT = True

                End Select
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the module has a configured company and the availability search found
    ''' a free one; without a configured company the search is skipped. blnSocieteParametree and
    ''' blnMessageDejaAffiche come back to the caller through ByRef.
    ''' </summary>
    Public Function LanceurModuleTestSociete(ByRef blnSocieteUtilisee As Boolean, ByVal blnAuMoinsUneSocieteDisponible As Boolean, ByRef blnSocieteParametree As Boolean, Optional ByVal blnModuleRFT As Boolean = False, Optional ByRef blnMessageDejaAffiche As Boolean = False) As Boolean

        blnSocieteParametree = LanceurModulesTestSocieteParametree(blnModuleRFT)

        If blnSocieteParametree = False Then
            'Popup pour insérer une société car aucune n'est enregistrée
            LanceurModulesTestAffichePopupSociete("parametre", blnMessageDejaAffiche)
        Else 'Prendre la dernière alphabétique qui est libre
            blnAuMoinsUneSocieteDisponible = LanceurModulesAuMoinsUneSocieteNonUtilisee()
            If blnAuMoinsUneSocieteDisponible = False Then
                'Popup pour prévenir qu'aucune société n'est disponible et supprimer tous les accès internes
                LanceurModulesTestAffichePopupSociete("connexion")

            End If
        End If
        If blnSocieteParametree And blnAuMoinsUneSocieteDisponible Then
            'Déclarer toutes les autorisations que si au moins une société est trouvée
            Return True
        Else

            Return False

        End If
    End Function

    ''' <summary>
    ''' Shows the no-company or no-free-company message for strCas "parametre" or "connexion", then
    ''' steers the navigation bar from the answer. It returns True only when the Société form closed
    ''' with a company selected; every Exit Function path returns the default False.
    ''' </summary>
    Public Function LanceurModulesTestAffichePopupSociete(ByVal strCas As String, Optional ByRef blnMessageDejaAffiche As Boolean = False) As Boolean

        ' With profile management on, a user without the Société right gets message 51160, and
        ' nothing else happens.
        If gblnGestionDesProfilsActivee Then
            If Not AccesModules.AccesModule.Profil.Societe Then
                Alerte1.AlerteAfficherMessage(51160)
                Return False
            End If
        End If
        Dim reponse As MsgBoxResult
        Select Case strCas

            Case "parametre"

                ' In the Société module, question 6204 is asked only while
                ' blnAfficherMessageNouvelleSociete is True; otherwise reponse keeps its default
                ' value. blnMessageDejaAffiche tells the caller the popup has already decided
                ' where the user goes.
                If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule Or (gstrModuleSelectionne = AccesModules.ListeModule.ModuleSociete.ValeurModule And blnAfficherMessageNouvelleSociete) Then

                    reponse = Alerte1.AlerteAfficherMessage(6204)
                    blnMessageDejaAffiche = True
                    gfrmMainForm.Refresh()
                End If
            Case "connexion"

                ' The "connexion" message is shown on every call, with no flag check.
                reponse = Alerte1.AlerteAfficherMessage(6205)

        End Select
        ' Outside the Société module, the answer only moves the user. Yes opens the Société group;
        ' any other answer returns to the previous module, or to Démarrage when that module was
        ' Société.
        If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule Then 'En cas d'annulation
            'Si l'utilisateur clique sur annuler alors il est retourné dans le module dans lequel il était
            'avant d'accéder à un troisième module qui n'est pas configuré
            'Popup pour ajouter une nouvelle entreprise
            If reponse = MsgBoxResult.Yes Then
                ' Marks that the next call, made once the Société module is open, should skip the
                ' question and go straight to the company form.
                blnAfficherMessageNouvelleSociete = False
                gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgSOC
            Else

                blnAfficherMessageNouvelleSociete = True
                If gstrAncienModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule Then
                    mNavBarControl.NavBarControl_SelectionnerGroup(gstrAncienModuleSelectionne)
                Else
                    gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
                End If
            End If
            Exit Function

        Else
            'Si l'utilisateur veut accéder au module société alors on affiche le popup à chaque fois
            If blnAfficherMessageNouvelleSociete Then 'Affichage du popup de base

                ' Yes opens the company form with its add-screen argument True. If
                ' gintSocieteSelectionne is still -1 after the dialog, no company was chosen.
                If reponse = MsgBoxResult.Yes Then
                    Dim BlnSocieteExistante As Boolean = False
                    Dim BlnEcranAjoutSociete As Boolean = True
                    Dim FormSoc As New FormSociete(BlnSocieteExistante, BlnEcranAjoutSociete, False)
                    FormSoc.ShowDialog()
                    gfrmMainForm.Refresh()

                    If gintSocieteSelectionne = -1 Then
                        'Popup pour ajouter une nouvelle entreprise
                        blnAfficherMessageNouvelleSociete = True
                        gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
                        Exit Function

                    Else

                        Return True

                    End If

                Else
                    ' Goes back to the previous module unless gstrAncienModuleSelectionne is "-1",
                    ' in which case Démarrage is shown.
                    If gstrAncienModuleSelectionne <> "-1" Then
                        mNavBarControl.NavBarControl_SelectionnerGroup(gstrAncienModuleSelectionne)
                    Else
                        gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
                    End If
                    Exit Function
                End If
            Else 'Lancer automatiquement la suppression de pré-ouverture sans demander de confirmation de supression
                ' Reached after a Yes given from another module. The flag goes back to True, and
                ' the form opens with its add-screen argument False, without asking again.
                blnAfficherMessageNouvelleSociete = True
                Dim BlnSocieteExistante As Boolean = False
                Dim BlnEcranAjoutSociete As Boolean = False
                Dim FormSoc As New FormSociete(BlnSocieteExistante, BlnEcranAjoutSociete, False)
                FormSoc.ShowDialog()
                gfrmMainForm.Refresh()

                If gintSocieteSelectionne = -1 Then
                    'Popup pour ajouter une nouvelle entreprise
                    gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
                    Exit Function

                Else

                    Return True

                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Runs the company test with fresh locals and reports whether the selected module may proceed.
    ''' </summary>
    Public Function LanceurModulesSuppressionSociete() As Boolean

        Dim blnLigneTrouve As Boolean = True, blnSocieteSelectionneeDisponible As Boolean = False
        Dim blnAuMoinsUneSocieteDisponible As Boolean = False
        Dim blnMessageDejaAffiche As Boolean = False

        If LanceurModuleTestSociete(blnLigneTrouve, blnAuMoinsUneSocieteDisponible, blnSocieteSelectionneeDisponible, False, blnMessageDejaAffiche) = False Then

            ' Unless the popup already chose where to go, a failure sends the user back to the Démarrage group.
            If Not blnMessageDejaAffiche Then
                gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgDemarrage
            End If
            Return False
        End If
        Return True

    End Function

#End Region 'Suppression Société

#Region "Curseur"

    ''' <summary>
    ''' Méthode avec fiche permettant de mettre le curseur par défaut
    ''' </summary>
    Public Sub LanceurModuleMettreCurseurParDefaut()
        ' Does nothing when the main form does not exist yet or already shows the default cursor.
        If gfrmMainForm IsNot Nothing AndAlso gfrmMainForm.Cursor IsNot Cursors.Default Then
            ' A control's property must be set on the thread that created it. From another thread
            ' the code therefore calls the form's CursorModal instead, followed by
            ' Application.DoEvents.
            If Not gfrmMainForm.InvokeRequired Then
                gfrmMainForm.Cursor = Cursors.Default
            Else
                gfrmMainForm.CursorModal(Cursors.Default)
                System.Windows.Forms.Application.DoEvents()
            End If
        End If
    End Sub

#End Region

End Module
