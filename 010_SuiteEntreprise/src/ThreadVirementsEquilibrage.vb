' Plans balancing transfers between the bank accounts of each group, using in-memory copies of the
' account data. The constructor loads every grouped account with its latest forecast value
' balance, overdraft amount and BIC, plus a running balance that the later steps move as they plan
' transfers. ThreadLoop then walks the group list. Pivot groups sweep each account's excess above
' DOS_PIED_COMPTE into the pivot account and fund shortfalls from it. Intra-company groups fund
' each shortfall from the account with the largest remaining surplus. Every step appends rows to
' one shared result table and recomputes after-balances, and the account view's Sort and RowFilter
' are shared state that each method resets before use.
Imports TurboDLL

Public Class ThreadVirementsEquilibrage

    Dim dvListeGroupe As DataView = Nothing 'Contient la liste des groupes
    Dim dvListeVirementsEquilibrage As DataView = Nothing 'Toutes les propositions de virements seront stockées dans un DataView 
    ''' <summary>
    ''' Counts the groups ThreadLoop has finished, whatever their TYPE_EQUI. Callers read it through
    ''' NbGroupeFait, alongside NbGroupeAFaire, to follow progress.
    ''' </summary>
    Dim intNbGroupeFait As Integer = 0
    ''' <summary>
    ''' Set once in the constructor from the row count of the group view's underlying table. It
    ''' therefore counts every row of that table, even if the view passed in is filtered.
    ''' </summary>
    Dim intNbGroupeAFaire As Integer = 0
    ''' <summary>
    ''' Grouped accounts with their forecast and running balances. Every method that searches or
    ''' iterates this view first sets the Sort and RowFilter it needs, because both are shared and
    ''' keep whatever the previous call left.
    ''' </summary>
    Dim dvListeDeCompte As DataView = Nothing
    ''' <summary>
    ''' Number of transfers planned for the group being processed. ThreadLoop resets it for each
    ''' group, and the proposal methods raise it by one for each row they add.
    ''' </summary>
    Dim intNbOperationGroupeCourant As Integer = 0
    ''' <summary>
    ''' Raised when a balance ends below its reference value. ThreadLoop resets it for each group,
    ''' and MiseAJourAlertEtNbOperaton copies it onto that group's rows.
    ''' </summary>
    Dim blnAlerteSoldeGroupeCourant As Boolean = False
    ''' <summary>
    ''' Passed ByRef to every Trésorerie.TypeOperationAdequat call for all groups. It is never
    ''' cleared, so its contents build up over the whole run.
    ''' </summary>
    Dim lstAvertissement As New List(Of String)

    ''' <summary>
    ''' Order matters here: the result table must exist and the accounts must be loaded before
    ''' ThreadLoop runs. Every step reads dvListeDeCompte and appends to
    ''' dvListeVirementsEquilibrage.
    ''' </summary>
    Sub New(ByVal dvListeGroupePP As DataView)
        dvListeGroupe = dvListeGroupePP
        intNbGroupeAFaire = dvListeGroupe.Table.Rows.Count
        InitialisationStructureTableVirementsEquilibrage()
        LoadListeDeCompteAvecGroupe()
    End Sub

    ''' <summary>
    ''' Each result row holds the receiving account (DEST, or the unsuffixed balance columns) and
    ''' the sending account (EMETTEUR) side by side, each with its before and after balances.
    ''' Balances are typed Decimal and SENS_OPE is Int32. Columns added by name only, including
    ''' NB_OPERATION and ALERTE, are String.
    ''' </summary>
    Private Sub InitialisationStructureTableVirementsEquilibrage()
        Dim dtListeVirementsEquilibrage As New DataTable

        dtListeVirementsEquilibrage.Columns.Add("TYPE_OPE")
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("MONTANT", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("SOLDE_APRES_EQUI", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("SOLDE_VALEUR_PREV", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("DOS_MONTANT_DECOUVERT", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("SOLDE_VALEUR_PREV_EMETTEUR", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("SOLDE_APRES_EQUI_EMETTEUR", Type.GetType("System.Decimal")))
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("DOS_MONTANT_DECOUVERT_EMETTEUR", Type.GetType("System.Decimal")))
        ' SENS_OPE is 1 for money moving into a pivot account and 0 for every other transfer.
        ' RecalculerSoldeApresEquiComptePivot adds or subtracts amounts based on exactly these two
        ' values.
        dtListeVirementsEquilibrage.Columns.Add(New DataColumn("SENS_OPE", Type.GetType("System.Int32")))
        dtListeVirementsEquilibrage.Columns.Add("NOM_CPT_EMETTEUR")
        dtListeVirementsEquilibrage.Columns.Add("DOS_CODE_EMETTEUR")
        dtListeVirementsEquilibrage.Columns.Add("SOCIETE_EMETTEUR")
        dtListeVirementsEquilibrage.Columns.Add("BANQUE_EMETTEUR")
        dtListeVirementsEquilibrage.Columns.Add("PIED_COMPTE_EMETTEUR")
        dtListeVirementsEquilibrage.Columns.Add("NOM_CPT_DEST")
        dtListeVirementsEquilibrage.Columns.Add("DOS_CODE_DEST")
        dtListeVirementsEquilibrage.Columns.Add("SOCIETE_DEST")
        dtListeVirementsEquilibrage.Columns.Add("BANQUE_DEST")
        dtListeVirementsEquilibrage.Columns.Add("PIED_COMPTE_DEST")
        dtListeVirementsEquilibrage.Columns.Add("ID_GROUPE")
        dtListeVirementsEquilibrage.Columns.Add("TYPE_EQUI")
        dtListeVirementsEquilibrage.Columns.Add("NB_OPERATION")
        dtListeVirementsEquilibrage.Columns.Add("ALERTE")

        dvListeVirementsEquilibrage = New DataView(dtListeVirementsEquilibrage)
    End Sub

    ''' <summary>
    ''' Loads every account that has a group, then fills in the added columns with one lookup per
    ''' account for each source. The view is built only when the query returns a table; otherwise
    ''' dvListeDeCompte stays Nothing.
    ''' </summary>
    Private Sub LoadListeDeCompteAvecGroupe()
        Dim dtListeCompte As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM VIR_EQUI WHERE ID_GROUPE IS NOT NULL", AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not dtListeCompte Is Nothing Then

            'DOS_SOLDE_APRES_EQUI va contenir le solde qui sera calculé au fur et à mesure lorsqu'on effectuera les virements
            dtListeCompte.Columns.Add("DOS_SOLDE_APRES_EQUI", Type.GetType("System.Decimal"))
            dtListeCompte.Columns.Add("SOLDE_VALEUR_PREV", Type.GetType("System.Decimal"))
            dtListeCompte.Columns.Add("DOS_MONTANT_DECOUVERT", Type.GetType("System.Decimal"))
            dtListeCompte.Columns.Add("OPE_AUTORISE")
            dtListeCompte.Columns.Add("DOS_BIC")

            For Each drCourant As DataRow In dtListeCompte.Rows
                ' Takes SOLDE_VALEUR_PREV at the latest DATE_COMPTABLE on or before tomorrow for
                ' this account, so an entry dated tomorrow is still included.
                Dim objSolde As Object = BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD, "TRESO_GENERALE", "SOLDE_VALEUR_PREV", "DOS_CODE = " & drCourant("DOS_CODE").ToString & " AND DATE_COMPTABLE = (SELECT MAX(DATE_COMPTABLE) FROM TRESO_GENERALE WHERE DATE_COMPTABLE <= " & TurboDLL.General.FormaterDate(Now.AddDays(1), False) & " AND DOS_CODE = " & drCourant("DOS_CODE").ToString & ")", "", Nothing)
                ' An account with no treasury row gets a forecast of 0, and 0D is also the
                ' fallback if the conversion fails.
                drCourant("SOLDE_VALEUR_PREV") = TurboDLL.General.TransformeCDec(IIf(objSolde Is Nothing, 0, objSolde).ToString, 0D)
                ' The running balance starts equal to the forecast. Only the running balance moves
                ' afterwards; this class never changes SOLDE_VALEUR_PREV again, so it always stays
                ' the reference value.
                drCourant("DOS_SOLDE_APRES_EQUI") = TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D)
                drCourant("OPE_AUTORISE") = General.RecupererOperationAutoriseeFormatee(drCourant("DOS_CODE"))

                ' The overdraft amount and BIC come from a separate per-account query against the
                ' company module's database.
                Dim drTemp As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT DOS_MONTANT_DECOUVERT, DOS_BIC FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & drCourant("DOS_CODE").ToString, AccesModules.ListeModule.ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)

                drCourant("DOS_BIC") = drTemp("DOS_BIC")
                drCourant("DOS_MONTANT_DECOUVERT") = drTemp("DOS_MONTANT_DECOUVERT")
            Next

            ' The default order is by group, then by code. Each later method replaces this Sort
            ' with the one it needs.
            dvListeDeCompte = New DataView(dtListeCompte, "", "ID_GROUPE ASC, DOS_CODE ASC", DataViewRowState.CurrentRows)

        End If
    End Sub

    ''' <summary>
    ''' Processes groups in view order. A group whose TYPE_EQUI is neither CPT_PIVOT nor INTRA_SOC
    ''' gets no transfers, but it is still counted and passed to MiseAJourAlertEtNbOperaton.
    ''' </summary>
    Public Sub ThreadLoop()
        For Each drvGroupeCourant As DataRowView In dvListeGroupe
            blnAlerteSoldeGroupeCourant = False
            intNbOperationGroupeCourant = 0

            Select Case drvGroupeCourant.Item("TYPE_EQUI").ToString

                ' The sweep must run before the funding step, because the funding step's pivot
                ' lookup relies on the group RowFilter that the sweep leaves on dvListeDeCompte.
                ' The recalculation then rebuilds the pivot's balance from the rows themselves.
                Case "CPT_PIVOT"
                    RemonterTresorerieCashPooling(drvGroupeCourant, lstAvertissement)
                    EquilibrerCompteCashPooling(drvGroupeCourant, lstAvertissement)
                    RecalculerSoldeApresEquiComptePivot(drvGroupeCourant)

                Case "INTRA_SOC"
                    PropositionVirementsEquilibrageIntraSoc(drvGroupeCourant, lstAvertissement)
                    RecalculerSoldeApresEqui(drvGroupeCourant)

            End Select

            intNbGroupeFait += 1
            MiseAJourAlertEtNbOperaton(drvGroupeCourant) 'Mettre a jour les alertes et le nombre d'opération avant de passer au groupe suivant
        Next
    End Sub

    ''' <summary>
    ''' Sweep step: each non-pivot account in the group whose forecast exceeds DOS_PIED_COMPTE sends
    ''' the excess to the pivot. Example: a forecast of 1500 with DOS_PIED_COMPTE 1000 gives a
    ''' SENS_OPE 1 row of 500; the account's running balance becomes 1000 and the pivot's rises by
    ''' 500.
    ''' </summary>
    Private Sub RemonterTresorerieCashPooling(ByVal drvGroupe As DataRowView, ByRef lstAvertissement As List(Of String))

        ' The filter is cleared so the pivot can be found even if it does not belong to this
        ' group. The Sort is set to DOS_CODE because FindRows searches on the sort key.
        dvListeDeCompte.RowFilter = ""
        dvListeDeCompte.Sort = "DOS_CODE ASC"

        Dim drvaCompteCentralisateur() As DataRowView = dvListeDeCompte.FindRows(drvGroupe("DOS_CPT_PIVOT").ToString)
        Dim drvCompteCentralisateur As DataRowView
        ' If the pivot is not among the loaded accounts, the group gets no sweep rows and the
        ' RowFilter stays empty.
        If drvaCompteCentralisateur.Length = 0 Then
            Exit Sub
        Else
            drvCompteCentralisateur = drvaCompteCentralisateur(0)
        End If

        dvListeDeCompte.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString

        For Each drCourant As DataRowView In dvListeDeCompte
            ' The test uses the forecast, not the running balance, so the result does not depend
            ' on how earlier groups moved this account's running balance.
            If CDec(drCourant("SOLDE_VALEUR_PREV")) > CDec(drCourant("DOS_PIED_COMPTE")) AndAlso (drCourant("DOS_CODE").ToString <> drvCompteCentralisateur("DOS_CODE").ToString) Then

                drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI") = TurboDLL.General.TransformeCDec(drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI").ToString, 0D) + (TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D) - TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D))
                drCourant("DOS_SOLDE_APRES_EQUI") = TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D)

                Dim drVirementEquilibrage As DataRow = dvListeVirementsEquilibrage.Table.NewRow
                drVirementEquilibrage("DOS_CODE_DEST") = drvCompteCentralisateur("DOS_CODE").ToString
                drVirementEquilibrage("NOM_CPT_DEST") = drvCompteCentralisateur("DOS_INTITULE").ToString
                drVirementEquilibrage("SOCIETE_DEST") = drvCompteCentralisateur("DOS_SOCIETE").ToString
                drVirementEquilibrage("BANQUE_DEST") = drvCompteCentralisateur("DOS_BANQUE").ToString
                drVirementEquilibrage("PIED_COMPTE_DEST") = drvCompteCentralisateur("DOS_PIED_COMPTE")
                drVirementEquilibrage("DOS_MONTANT_DECOUVERT") = drvCompteCentralisateur("DOS_MONTANT_DECOUVERT")

                drVirementEquilibrage("DOS_CODE_EMETTEUR") = drCourant("DOS_CODE").ToString
                drVirementEquilibrage("NOM_CPT_EMETTEUR") = drCourant("DOS_INTITULE").ToString
                drVirementEquilibrage("SOCIETE_EMETTEUR") = drCourant("DOS_SOCIETE").ToString
                drVirementEquilibrage("BANQUE_EMETTEUR") = drCourant("DOS_BANQUE").ToString
                drVirementEquilibrage("PIED_COMPTE_EMETTEUR") = drCourant("DOS_PIED_COMPTE")
                drVirementEquilibrage("DOS_MONTANT_DECOUVERT_EMETTEUR") = drCourant("DOS_MONTANT_DECOUVERT")

                ' The operation type is chosen from the sender's code and the pivot's BIC and
                ' name. The shared warning list is passed along with them.
                drVirementEquilibrage("TYPE_OPE") = Trésorerie.TypeOperationAdequat(drCourant("DOS_CODE").ToString, drvCompteCentralisateur("DOS_BIC"), drvCompteCentralisateur("DOS_INTITULE"), lstAvertissement)
                drVirementEquilibrage("SENS_OPE") = 1
                drVirementEquilibrage("MONTANT") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D) - TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D), 2)

                ' The pivot's SOLDE_APRES_EQUI is left empty here.
                ' RecalculerSoldeApresEquiComptePivot fills it once all of the group's rows exist.
                drVirementEquilibrage("SOLDE_APRES_EQUI_EMETTEUR") = drCourant("DOS_PIED_COMPTE").ToString
                drVirementEquilibrage("SOLDE_VALEUR_PREV_EMETTEUR") = drCourant("SOLDE_VALEUR_PREV").ToString
                drVirementEquilibrage("SOLDE_VALEUR_PREV") = drvCompteCentralisateur("SOLDE_VALEUR_PREV").ToString

                drVirementEquilibrage("ID_GROUPE") = drvGroupe("ID")
                drVirementEquilibrage("TYPE_EQUI") = drvGroupe("TYPE_EQUI")

                dvListeVirementsEquilibrage.Table.Rows.Add(drVirementEquilibrage)

                'Stocker le nb d'operation effectuer
                intNbOperationGroupeCourant += 1
            End If
        Next


    End Sub


    ''' <summary>
    ''' Recomputes the pivot's running balance from its forecast, plus every SENS_OPE 1 amount and
    ''' minus every SENS_OPE 0 amount of this group. This replaces the values built up step by step
    ''' earlier. Example: a forecast of 1000 with inflows of 500 and 300 and an outflow of 200 gives
    ''' 1600, which is then written to the pivot side of each row.
    ''' </summary>
    Private Sub RecalculerSoldeApresEquiComptePivot(ByVal drvGroupe As DataRowView)
        'Cette sub doit recalculer le solde apres equi du compte central + les soldes_apres_equi de tous les virements avec ce groupe
        'Déterminer le compte central de l'equi
        dvListeVirementsEquilibrage.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString
        dvListeDeCompte.Sort = "DOS_CODE ASC"
        ' FindRows only searches rows that pass dvListeDeCompte's current RowFilter, and at this
        ' point that is still the filter the previous step left.
        Dim drvaCompteCentralisateur() As DataRowView = dvListeDeCompte.FindRows(CInt(drvGroupe("DOS_CPT_PIVOT").ToString))
        Dim drvCompteCentralisateur As DataRowView
        If drvaCompteCentralisateur.Length = 0 Then
            Exit Sub
        Else
            drvCompteCentralisateur = drvaCompteCentralisateur(0)
        End If

        drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI") = drvCompteCentralisateur("SOLDE_VALEUR_PREV")
        'boucle du dataview
        For Each drv As DataRowView In dvListeVirementsEquilibrage
            Select Case drv("SENS_OPE").ToString
                Case "1"
                    drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI") = CDec(drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")) + CDec(drv("MONTANT"))
                Case "0"
                    drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI") = CDec(drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")) - CDec(drv("MONTANT"))
            End Select
        Next

        For Each drvCourant As DataRowView In dvListeVirementsEquilibrage

            Select Case drvCourant("SENS_OPE").ToString
                Case "1"
                    drvCourant("SOLDE_APRES_EQUI") = drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")
                Case "0"
                    drvCourant("SOLDE_APRES_EQUI_EMETTEUR") = drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")
            End Select

        Next

        ' The group alert is raised when the pivot ends below its own forecast, meaning it paid
        ' out more than it collected.
        If CDec(drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")) < CDec(drvCompteCentralisateur("SOLDE_VALEUR_PREV")) Then
            blnAlerteSoldeGroupeCourant = True
        End If

    End Sub

    ''' <summary>
    ''' Funding step: each non-pivot account in the group whose forecast is below DOS_PIED_COMPTE
    ''' receives the shortfall from the pivot as a SENS_OPE 0 row. Example: a forecast of -200 with
    ''' DOS_PIED_COMPTE 0 gives a transfer of 200; the account's running balance becomes 0 and the
    ''' pivot's falls by 200.
    ''' </summary>
    Private Sub EquilibrerCompteCashPooling(ByVal drvGroupe As DataRowView, ByRef lstAvertissement As List(Of String))

        dvListeDeCompte.Sort = "DOS_CODE ASC"

        Dim drvCompteCentralisateur As DataRowView
        ' The RowFilter is not cleared first, so the pivot is searched among rows that pass
        ' whatever filter the sweep left: this group's filter, or none if the sweep found no
        ' pivot.
        Dim drvaCompteCentralisateur() As DataRowView = dvListeDeCompte.FindRows(CInt(drvGroupe("DOS_CPT_PIVOT").ToString))
        If drvaCompteCentralisateur.Length = 0 Then
            Exit Sub
        Else
            drvCompteCentralisateur = drvaCompteCentralisateur(0)
        End If

        dvListeDeCompte.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString

        For Each drCourant As DataRowView In dvListeDeCompte

            If CDec(drCourant("SOLDE_VALEUR_PREV")) < CDec(drCourant("DOS_PIED_COMPTE")) AndAlso (drCourant("DOS_CODE").ToString <> drvCompteCentralisateur("DOS_CODE").ToString) Then

                ' This is the same as subtracting the shortfall from the pivot's running balance,
                ' rounded to two decimals.
                drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI") = Math.Round((TurboDLL.General.TransformeCDec(drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI").ToString, 0D) + TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D)) - TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D), 2)
                drCourant("DOS_SOLDE_APRES_EQUI") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D), 2)
                Dim drVirementEquilibrage As DataRow = dvListeVirementsEquilibrage.Table.NewRow
                drVirementEquilibrage("DOS_CODE_DEST") = drCourant("DOS_CODE").ToString
                drVirementEquilibrage("NOM_CPT_DEST") = drCourant("DOS_INTITULE").ToString
                drVirementEquilibrage("SOCIETE_DEST") = drCourant("DOS_SOCIETE").ToString
                drVirementEquilibrage("BANQUE_DEST") = drCourant("DOS_BANQUE").ToString
                drVirementEquilibrage("PIED_COMPTE_DEST") = drCourant("DOS_PIED_COMPTE")
                drVirementEquilibrage("DOS_MONTANT_DECOUVERT") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("DOS_MONTANT_DECOUVERT"), 0D), 2)
                drVirementEquilibrage("DOS_CODE_EMETTEUR") = drvCompteCentralisateur("DOS_CODE").ToString
                drVirementEquilibrage("NOM_CPT_EMETTEUR") = drvCompteCentralisateur("DOS_INTITULE").ToString
                drVirementEquilibrage("SOCIETE_EMETTEUR") = drvCompteCentralisateur("DOS_SOCIETE").ToString
                drVirementEquilibrage("BANQUE_EMETTEUR") = drvCompteCentralisateur("DOS_BANQUE").ToString
                drVirementEquilibrage("PIED_COMPTE_EMETTEUR") = drvCompteCentralisateur("DOS_PIED_COMPTE")
                drVirementEquilibrage("DOS_MONTANT_DECOUVERT_EMETTEUR") = Math.Round(TurboDLL.General.TransformeCDec(drvCompteCentralisateur("DOS_MONTANT_DECOUVERT").ToString, 0D), 2)
                ' A missing BIC on the receiving account is passed as an empty string instead of
                ' DBNull.
                drVirementEquilibrage("TYPE_OPE") = Trésorerie.TypeOperationAdequat(drvCompteCentralisateur("DOS_CODE").ToString, If(drCourant("DOS_BIC") Is DBNull.Value, "", drCourant("DOS_BIC")), drCourant("DOS_INTITULE"), lstAvertissement)
                drVirementEquilibrage("SENS_OPE") = 0
                drVirementEquilibrage("MONTANT") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D) - TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D), 2)
                drVirementEquilibrage("SOLDE_VALEUR_PREV_EMETTEUR") = drvCompteCentralisateur("SOLDE_VALEUR_PREV").ToString
                ' The receiving side's balances are set here directly. The pivot side's
                ' after-balance is filled later by RecalculerSoldeApresEquiComptePivot.
                drVirementEquilibrage("SOLDE_VALEUR_PREV") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("SOLDE_VALEUR_PREV").ToString, 0D), 2)
                drVirementEquilibrage("SOLDE_APRES_EQUI") = Math.Round(TurboDLL.General.TransformeCDec(drCourant("DOS_PIED_COMPTE").ToString, 0D), 2)
                drVirementEquilibrage("ID_GROUPE") = drvGroupe("ID")
                drVirementEquilibrage("TYPE_EQUI") = drvGroupe("TYPE_EQUI")
                dvListeVirementsEquilibrage.Table.Rows.Add(drVirementEquilibrage)

                'Stocker le nb d'operation effectuer
                intNbOperationGroupeCourant += 1
            End If
        Next
    End Sub


    ''' <summary>
    ''' Intra-company step: accounts are visited from the lowest forecast upwards, so the deepest
    ''' shortfalls are served first. Each one draws on the group's other accounts until its gap to
    ''' DOS_PIED_COMPTE is covered or no surplus is left.
    ''' </summary>
    Private Sub PropositionVirementsEquilibrageIntraSoc(ByVal drvGroupe As DataRowView, ByRef lstAvertissement As List(Of String))

        ' This sort order stays stable during the loops below, because they only change
        ' DOS_SOLDE_APRES_EQUI, never SOLDE_VALEUR_PREV.
        dvListeDeCompte.Sort = "SOLDE_VALEUR_PREV ASC"
        dvListeDeCompte.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString

        For Each drCompteEquilibrer As DataRowView In dvListeDeCompte
            If CDec(drCompteEquilibrer("SOLDE_VALEUR_PREV")) < CDec(drCompteEquilibrer("DOS_PIED_COMPTE")) Then

                ' Amount still needed. Example: a forecast of -300 with DOS_PIED_COMPTE 400 gives
                ' 700.
                Dim decDecouvertAsseche As Decimal = Math.Abs(TurboDLL.General.TransformeCDec(drCompteEquilibrer("DOS_PIED_COMPTE").ToString, 0D) - TurboDLL.General.TransformeCDec(drCompteEquilibrer("SOLDE_VALEUR_PREV").ToString, 0D))
                ' Two parallel arrays that grow by one entry per round: the donors in the order
                ' they were drawn, and the amount each one gave.
                Dim adrCompteSynchroEquilibrage(-1) As DataRowView
                Dim adecMontantCompteSynchro(-1) As Decimal
                Dim decTotalSoldeCompteSynchroEquilibrer As Decimal = 0
                Dim drvCompteSynchro As DataRowView = Nothing
                'On va chercher un compte dans le meme groupe qui a un solde net > 0

                Do
                    ' Each round picks, among accounts whose forecast and running balance both
                    ' exceed DOS_PIED_COMPTE, the one with the largest remaining surplus. The
                    ' previous donor is the starting point for the comparison. Because that donor
                    ' was drained down to DOS_PIED_COMPTE, any account that still has surplus
                    ' replaces it.
                    Dim drvCompteSynchroPrecedent As DataRowView = drvCompteSynchro
                    For Each drCompteSynchro As DataRowView In dvListeDeCompte
                        If drvCompteSynchro Is Nothing OrElse (CDec(drCompteSynchro("DOS_SOLDE_APRES_EQUI")) > CDec(drCompteSynchro("DOS_PIED_COMPTE")) AndAlso CDec(drCompteSynchro("DOS_SOLDE_APRES_EQUI")) - CDec(drCompteSynchro("DOS_PIED_COMPTE")) > (CDec(drvCompteSynchro("DOS_SOLDE_APRES_EQUI")) - CDec(drvCompteSynchro("DOS_PIED_COMPTE")))) Then
                            If (CDec(drCompteSynchro("SOLDE_VALEUR_PREV")) > CDec(drCompteSynchro("DOS_PIED_COMPTE"))) AndAlso (CDec(drCompteSynchro("DOS_SOLDE_APRES_EQUI")) > CDec(drCompteSynchro("DOS_PIED_COMPTE"))) Then
                                drvCompteSynchro = drCompteSynchro
                            End If
                        End If
                    Next

                    ' No new donor was found, so the rounds stop and the need may be only partly
                    ' covered. On the first round this also covers the case where there is no
                    ' donor at all.
                    If drvCompteSynchro Is drvCompteSynchroPrecedent Then
                        Exit Do
                    End If

                    If drvCompteSynchro Is Nothing Then
                        Exit For
                    End If

                    Dim decSoldeAvantSynchro As Decimal = CDec(drvCompteSynchro("DOS_SOLDE_APRES_EQUI"))
                    ' If the remaining need is larger than the donor's surplus, the donor is
                    ' drained to DOS_PIED_COMPTE. Otherwise it gives only the remainder, the total
                    ' reaches the need, and the loop ends. Example: a need of 700 against
                    ' surpluses of 500 and then 300 gives draws of 500 and 200, leaving the second
                    ' donor 100 above its level.
                    If decDecouvertAsseche - decTotalSoldeCompteSynchroEquilibrer > (decSoldeAvantSynchro - CDec(drvCompteSynchro("DOS_PIED_COMPTE"))) Then
                        decTotalSoldeCompteSynchroEquilibrer += decSoldeAvantSynchro - CDec(drvCompteSynchro("DOS_PIED_COMPTE"))
                        drvCompteSynchro("DOS_SOLDE_APRES_EQUI") = drvCompteSynchro("DOS_PIED_COMPTE")
                    Else
                        drvCompteSynchro("DOS_SOLDE_APRES_EQUI") = decSoldeAvantSynchro - (decDecouvertAsseche - decTotalSoldeCompteSynchroEquilibrer)
                        decTotalSoldeCompteSynchroEquilibrer = decDecouvertAsseche
                    End If

                    ' Using the current Length as the new upper bound adds exactly one slot.
                    ReDim Preserve adrCompteSynchroEquilibrage(adrCompteSynchroEquilibrage.Length)
                    adrCompteSynchroEquilibrage(adrCompteSynchroEquilibrage.Length - 1) = drvCompteSynchro
                    ReDim Preserve adecMontantCompteSynchro(adrCompteSynchroEquilibrage.Length - 1)
                    ' The amount recorded is how far the donor's running balance dropped during
                    ' this round.
                    adecMontantCompteSynchro(adrCompteSynchroEquilibrage.Length - 1) = decSoldeAvantSynchro - CDec(drvCompteSynchro("DOS_SOLDE_APRES_EQUI"))
                Loop While decTotalSoldeCompteSynchroEquilibrer < decDecouvertAsseche

                Dim intIncrementCompteSynchro As Integer = 0
                ' Writes one SENS_OPE 0 row per donor, in the order they were drawn, all sending
                ' to the account being balanced.
                For Each dr As DataRowView In adrCompteSynchroEquilibrage
                    Dim drVirementEquilibrage As DataRow = dvListeVirementsEquilibrage.Table.NewRow

                    drVirementEquilibrage("DOS_CODE_DEST") = drCompteEquilibrer("DOS_CODE").ToString
                    drVirementEquilibrage("NOM_CPT_DEST") = drCompteEquilibrer("DOS_INTITULE").ToString
                    drVirementEquilibrage("SOCIETE_DEST") = drCompteEquilibrer("DOS_SOCIETE").ToString
                    drVirementEquilibrage("BANQUE_DEST") = drCompteEquilibrer("DOS_BANQUE").ToString
                    drVirementEquilibrage("PIED_COMPTE_DEST") = drCompteEquilibrer("DOS_PIED_COMPTE")
                    drVirementEquilibrage("DOS_MONTANT_DECOUVERT") = drCompteEquilibrer("DOS_MONTANT_DECOUVERT")

                    drVirementEquilibrage("DOS_CODE_EMETTEUR") = dr("DOS_CODE").ToString
                    drVirementEquilibrage("NOM_CPT_EMETTEUR") = dr("DOS_INTITULE").ToString
                    drVirementEquilibrage("SOCIETE_EMETTEUR") = dr("DOS_SOCIETE").ToString
                    drVirementEquilibrage("BANQUE_EMETTEUR") = dr("DOS_BANQUE").ToString
                    drVirementEquilibrage("PIED_COMPTE_EMETTEUR") = dr("DOS_PIED_COMPTE")
                    drVirementEquilibrage("DOS_MONTANT_DECOUVERT_EMETTEUR") = dr("DOS_MONTANT_DECOUVERT")

                    drVirementEquilibrage("TYPE_OPE") = Trésorerie.TypeOperationAdequat(dr("DOS_CODE").ToString, drCompteEquilibrer("DOS_BIC"), drCompteEquilibrer("DOS_INTITULE"), lstAvertissement)
                    ' The amount is what this donor gives to this account in this round.
                    drVirementEquilibrage("MONTANT") = Math.Round(adecMontantCompteSynchro(intIncrementCompteSynchro), 2)
                    drVirementEquilibrage("SENS_OPE") = 0
                    ' The receiving account's running balance has not been raised yet at this
                    ' point, so each row shows it plus only this donor's share. With draws of 500
                    ' and 200 on a forecast of -300, the rows show 200 and -100.
                    drVirementEquilibrage("SOLDE_APRES_EQUI") = CDec(drCompteEquilibrer("DOS_SOLDE_APRES_EQUI")) + adecMontantCompteSynchro(intIncrementCompteSynchro)
                    drVirementEquilibrage("SOLDE_VALEUR_PREV") = drCompteEquilibrer("SOLDE_VALEUR_PREV")
                    drVirementEquilibrage("SOLDE_VALEUR_PREV_EMETTEUR") = dr("SOLDE_VALEUR_PREV")
                    ' This is the donor's running balance after every draw made for this account.
                    ' RecalculerSoldeApresEqui later replaces it with the donor's total across the
                    ' whole group.
                    drVirementEquilibrage("SOLDE_APRES_EQUI_EMETTEUR") = dr("DOS_SOLDE_APRES_EQUI")
                    drVirementEquilibrage("ID_GROUPE") = drvGroupe("ID")
                    drVirementEquilibrage("TYPE_EQUI") = drvGroupe("TYPE_EQUI")
                    dvListeVirementsEquilibrage.Table.Rows.Add(drVirementEquilibrage)

                    intIncrementCompteSynchro += 1

                    'Stocker le nb d'operation effectuer
                    intNbOperationGroupeCourant += 1
                Next

                ' The receiving account's running balance rises by the total drawn. That total is
                ' less than the need when the donors ran out.
                drCompteEquilibrer("DOS_SOLDE_APRES_EQUI") = CDec(drCompteEquilibrer("DOS_SOLDE_APRES_EQUI")) + TurboDLL.General.FormaterMontant(decTotalSoldeCompteSynchroEquilibrer, 2)

                If CDec(drCompteEquilibrer("DOS_SOLDE_APRES_EQUI")) < CDec(drCompteEquilibrer("SOLDE_VALEUR_PREV")) Then
                    blnAlerteSoldeGroupeCourant = True
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Stamps the group's operation count and alert onto each of its rows. When the count is 0 or
    ''' the alert is off, those columns are left unchanged. Every method that reads the result view
    ''' sets its own RowFilter first, so the filter left here does not carry into them.
    ''' </summary>
    Public Sub MiseAJourAlertEtNbOperaton(ByVal drvGroupe As DataRowView)

        dvListeVirementsEquilibrage.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString
        For Each drv As DataRowView In dvListeVirementsEquilibrage
            If intNbOperationGroupeCourant > 0 Then
                drv("NB_OPERATION") = intNbOperationGroupeCourant
            End If
            If blnAlerteSoldeGroupeCourant Then
                drv("ALERTE") = blnAlerteSoldeGroupeCourant
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds a zero-amount row from the pivot for each account in the group that appears as neither
    ''' sender nor receiver in any result row of any group, so every account gets a row. ThreadLoop
    ''' does not call this method.
    ''' </summary>
    Public Sub RajoutCompteSansOperation(ByVal drvGroupe As DataRowView, ByRef lstAvertissement As List(Of String))


        dvListeDeCompte.Sort = "DOS_CODE ASC"

        Dim drvCompteCentralisateur As DataRowView
        ' The pivot is searched among the rows that pass whatever RowFilter dvListeDeCompte has
        ' when the call starts.
        Dim drvaCompteCentralisateur() As DataRowView = dvListeDeCompte.FindRows(CInt(drvGroupe("DOS_CPT_PIVOT").ToString))
        If drvaCompteCentralisateur.Length = 0 Then
            Exit Sub
        Else
            drvCompteCentralisateur = drvaCompteCentralisateur(0)
        End If

        dvListeDeCompte.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString

        For Each drCompte As DataRowView In dvListeDeCompte
            Dim blnCompteSansOperation As Boolean = True

            ' Both presence checks filter the whole result view by account code; they are not
            ' limited to this group.
            dvListeVirementsEquilibrage.RowFilter = "DOS_CODE_EMETTEUR = " & drCompte("DOS_CODE").ToString
            If dvListeVirementsEquilibrage.Count > 0 Then
                blnCompteSansOperation = False
            End If

            ' This filter is always applied, but it is only checked when the sender check found
            ' nothing.
            dvListeVirementsEquilibrage.RowFilter = "DOS_CODE_DEST = " & drCompte("DOS_CODE").ToString
            If blnCompteSansOperation Then
                If dvListeVirementsEquilibrage.Count > 0 Then
                    blnCompteSansOperation = False
                End If
            End If

            If blnCompteSansOperation Then
                Dim drListeVirementsEquilibrage As DataRow = dvListeVirementsEquilibrage.Table.NewRow

                drListeVirementsEquilibrage("DOS_CODE_EMETTEUR") = drvCompteCentralisateur("DOS_CODE").ToString
                drListeVirementsEquilibrage("NOM_CPT_EMETTEUR") = drvCompteCentralisateur("DOS_INTITULE").ToString

                drListeVirementsEquilibrage("DOS_CODE_DEST") = drCompte("DOS_CODE").ToString
                drListeVirementsEquilibrage("NOM_CPT_DEST") = drCompte("DOS_INTITULE").ToString

                drListeVirementsEquilibrage("TYPE_OPE") = Trésorerie.TypeOperationAdequat(drvCompteCentralisateur("DOS_CODE").ToString, drCompte("DOS_BIC"), drCompte("DOS_INTITULE"), lstAvertissement)
                drListeVirementsEquilibrage("MONTANT") = 0
                drListeVirementsEquilibrage("SENS_OPE") = 0
                ' With no transfer, the account's after-balance equals its forecast. The pivot
                ' side copies the pivot's current forecast and running balance.
                drListeVirementsEquilibrage("SOLDE_APRES_EQUI") = TurboDLL.General.FormaterMontant(drCompte("SOLDE_VALEUR_PREV").ToString, 2)
                drListeVirementsEquilibrage("SOLDE_VALEUR_PREV") = TurboDLL.General.FormaterMontant(drCompte("SOLDE_VALEUR_PREV").ToString, 2)
                drListeVirementsEquilibrage("SOLDE_VALEUR_PREV_EMETTEUR") = drvCompteCentralisateur("SOLDE_VALEUR_PREV")
                drListeVirementsEquilibrage("SOLDE_APRES_EQUI_EMETTEUR") = drvCompteCentralisateur("DOS_SOLDE_APRES_EQUI")

                drListeVirementsEquilibrage("TYPE_EQUI") = drvGroupe("TYPE_EQUI")
                drListeVirementsEquilibrage("ID_GROUPE") = drvGroupe("ID")
                dvListeVirementsEquilibrage.Table.Rows.Add(drListeVirementsEquilibrage)
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each row of the group, recomputes the sender's after-balance as its forecast minus every
    ''' amount it sends within the group. A donor drawn on by several accounts therefore shows one
    ''' combined figure. Example: a forecast of 2000 with transfers of 500 and 300 gives 1200 on
    ''' both rows.
    ''' </summary>
    Private Sub RecalculerSoldeApresEqui(ByVal drvGroupe As DataRowView)
        dvListeVirementsEquilibrage.RowFilter = "ID_GROUPE = " & drvGroupe("ID").ToString

        For Each drvCourant As DataRowView In dvListeVirementsEquilibrage

            Dim decTotalOperation As Decimal = CDec(drvCourant("SOLDE_VALEUR_PREV_EMETTEUR"))
            For Each dr As DataRowView In dvListeVirementsEquilibrage
                If dr("DOS_CODE_EMETTEUR").ToString = drvCourant("DOS_CODE_EMETTEUR").ToString Then
                    decTotalOperation -= CDec(dr("MONTANT"))
                End If
            Next

            ' This loop always matches at least the current row itself, so decTotalOperation
            ' always ends up on the current row. Editing that column while enumerating is fine,
            ' because the view is filtered on ID_GROUPE, which stays unchanged.
            For Each dr As DataRowView In dvListeVirementsEquilibrage
                If dr("DOS_CODE_EMETTEUR").ToString = drvCourant("DOS_CODE_EMETTEUR").ToString Then
                    drvCourant("SOLDE_APRES_EQUI_EMETTEUR") = decTotalOperation
                End If
            Next

            Dim drvCompte As DataRowView
            dvListeDeCompte.Sort = "DOS_CODE ASC"
            ' The Sort must be on DOS_CODE for FindRows, and the RowFilter is still this group's
            ' from the proposal step. If the sender is not found, the whole method returns, so
            ' later rows keep their earlier values.
            Dim drvaCompte() As DataRowView = dvListeDeCompte.FindRows(CInt(drvCourant("DOS_CODE_EMETTEUR").ToString))
            If drvaCompte.Length = 0 Then
                Exit Sub
            Else
                drvCompte = drvaCompte(0)
            End If

            ' The group alert is raised when any sender ends below its DOS_PIED_COMPTE.
            If decTotalOperation < CDec(drvCompte("DOS_PIED_COMPTE")) Then
                blnAlerteSoldeGroupeCourant = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the list itself, not a copy, so warnings added later also appear in a list the
    ''' caller already holds.
    ''' </summary>
    Public ReadOnly Property Avertissements() As List(Of String)
        Get
            Return lstAvertissement
        End Get
    End Property


    Public ReadOnly Property NbGroupeAFaire() As Integer
        Get
            Return intNbGroupeAFaire
        End Get
    End Property

    ''' <summary>
    ''' ThreadLoop increments this after each group, so NbGroupeFait divided by NbGroupeAFaire gives
    ''' the progress.
    ''' </summary>
    Public ReadOnly Property NbGroupeFait() As Integer
        Get
            Return intNbGroupeFait
        End Get
    End Property

    ''' <summary>
    ''' The view keeps the RowFilter set by the last method that used it, so a caller who wants
    ''' every row has to clear the filter first.
    ''' </summary>
    Public ReadOnly Property ListeVirementsEquilibrage() As DataView
        Get
            Return dvListeVirementsEquilibrage
        End Get
    End Property



End Class
