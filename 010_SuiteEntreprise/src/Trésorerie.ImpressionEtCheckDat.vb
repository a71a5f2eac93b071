' Prints a letter for the focused placement-history row, purges data tied to equalisation groups
' that no longer exist, and checks open term deposits for missing groups, missing rates or a
' passed closing date. The printing path reads the focused grid row and then either builds a
' one-row fund table for a report preview or rebuilds a DepotATerme for ImpressionLettreDAT. The
' check routines scan the module-level history views and open FormAssociationDatTauxGroupe,
' reloading the history only when the dialog returns OK. CheckDatClos writes provisional entries
' and closing updates in one transaction, then remembers in RalreRex.ini when it last showed
' closed deposits. The views are shared module state and are exposed read-only at the end.
Imports TurboDLL
Imports TurboDLL.GestionDesFichiers
Imports TurboDLL.BaseDeDonnees
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Environment
Imports DevExpress.XtraRichEdit
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports SuiteEntreprise.General
Imports TurboDLL.Presentation
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Collections.Generic
Imports TurboDLL.Releve
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Linq
Imports DevExpress.XtraTab
Imports SuiteEntreprise.Pivot
Imports System.ComponentModel

Partial Module Trésorerie

#Region "Impression document"

    ''' <summary>
    ''' Does nothing unless the placement-history node is selected. It branches on the focused row's
    ''' TYPE_PLACEMENT, and any value other than the two literal cases falls through without output.
    ''' </summary>
    Public Sub ImpressionLettreHistoriqueCourant()
        If General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT Then
            ' The grid control may not exist yet, so this guard stops the routine before the view
            ' is read.
            If DataGrid1.gcFrame2TresorerieHistoriquePlacement Is Nothing Then Exit Sub
            Dim dtrMouvementSelectionne As DataRow = DataGrid1.gvFrame2TresorerieHistoriquePlacement.GetFocusedDataRow
            If dtrMouvementSelectionne Is Nothing Then Exit Sub
            Select Case TurboDLL.General.TransformeCStr(dtrMouvementSelectionne("TYPE_PLACEMENT"))
                Case "Fond de placement"
                    ' Clone copies only the schema, so the table starts empty with the same
                    ' columns as the fund history. The Clear call only makes sure no rows remain.
                    Dim dtaDonnees As DataTable = dvHistoriqueOPCVM.Table.Clone
                    dtaDonnees.Rows.Clear()
                    Dim dvrHistoriqueSelectionne As DataRowView
                    Dim dtrHistoriqueSelectionne As DataRow
                    ' FindRows matches the row ID against the view's sort key and takes the first
                    ' hit. The focused row must therefore exist in dvHistoriqueOPCVM, or indexing
                    ' the empty result throws.
                    dvrHistoriqueSelectionne = dvHistoriqueOPCVM.FindRows(dtrMouvementSelectionne("ID"))(0)
                    dtrHistoriqueSelectionne = dtaDonnees.NewRow
                    dtrHistoriqueSelectionne("ID_SICAV") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("ID_SICAV"))
                    dtrHistoriqueSelectionne("NOM_SICAV") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("NOM_SICAV"))
                    dtrHistoriqueSelectionne("CODE_VALEUR") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("CODE_VALEUR"))
                    dtrHistoriqueSelectionne("PRIX") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("PRIX"))
                    dtrHistoriqueSelectionne("FRAIS") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("FRAIS"))
                    dtrHistoriqueSelectionne("TYPE_OPE") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("TYPE_OPE"))
                    dtrHistoriqueSelectionne("NB_ACHAT") = TurboDLL.General.TransformeCStr(dvrHistoriqueSelectionne("NB_ACHAT"))
                    ' Every field is copied as text, but the amount goes through FormaterMontant,
                    ' so the report receives an already formatted amount.
                    dtrHistoriqueSelectionne("MONTANT") = TurboDLL.General.FormaterMontant(dvrHistoriqueSelectionne("MONTANT"))
                    dtaDonnees.Rows.Add(dtrHistoriqueSelectionne)
                    If dtaDonnees.Rows.Count > 0 Then
                        ' The report is stamped with the current time. When it returns Nothing, no
                        ' preview form is created.
                        Dim rpeReportSicav = Impression.CreerReportDocumentREL_SICAV(dtaDonnees, Now)
                        If Not IsNothing(rpeReportSicav) Then
                            ' A new preview form is created for each print and stored in the
                            ' shared Impression field before it is shown.
                            Impression.gfrmImpressionDevExpress = New FormImpressionDevExpress
                            Impression.gfrmImpressionDevExpress.ShowPreview(rpeReportSicav)
                        End If
                    End If
                Case "Dépôt à terme"
                    Dim dvrMouvementHistoriquesDAT As DataRowView
                    ' Same lookup rule as the fund branch, this time against dvHistoriqueDat.
                    dvrMouvementHistoriquesDAT = dvHistoriqueDat.FindRows(dtrMouvementSelectionne("ID"))(0)
                    Dim depotCourant As New DepotATerme
                    depotCourant.Capital = TurboDLL.General.TransformeCDec(dvrMouvementHistoriquesDAT("CAPITAL"))
                    depotCourant.DateDebut = dvrMouvementHistoriquesDAT("DATE_OUVERTURE")
                    Dim dateDeFinDAT As TimeSpan = CDate(dvrMouvementHistoriquesDAT("DATE_CLOTURE")) - CDate(dvrMouvementHistoriquesDAT("DATE_OUVERTURE"))
                    Dim dureeDeplacement As Integer = 0
                    ' Picks the duration unit from the span length. A 45-day span gives Duree 45
                    ' in days. A 60-day span goes to the month branch, where DateDiff counts month
                    ' boundaries crossed, so 60 days crossing three boundaries gives 3.
                    If dateDeFinDAT.TotalDays < 60 Then
                        dureeDeplacement = DateDiff("d", CDate(dvrMouvementHistoriquesDAT("DATE_OUVERTURE")), CDate(dvrMouvementHistoriquesDAT("DATE_CLOTURE")))
                        depotCourant.PasDuree = DateInterval.Day
                    Else
                        dureeDeplacement = DateDiff("m", CDate(dvrMouvementHistoriquesDAT("DATE_OUVERTURE")), CDate(dvrMouvementHistoriquesDAT("DATE_CLOTURE")))
                        depotCourant.PasDuree = DateInterval.Month
                    End If
                    depotCourant.Duree = dureeDeplacement
                    depotCourant.IdGroupe = dvrMouvementHistoriquesDAT("ID_GROUPE")
                    ' Payment mode is always set to payment at term, whatever the stored row
                    ' holds.
                    depotCourant.ModeVersement = DepotATerme.ModeVersementDAT.VersementATerme
                    depotCourant.Taux = dvrMouvementHistoriquesDAT("TAUX")
                    depotCourant.TypeDepot = PlacementExcedent.TypeDepotATermeToEnum(TurboDLL.General.TransformeCStr(dvrMouvementHistoriquesDAT("TYPE_DEPOT")))
                    ' Printing is handed to ImpressionLettreDAT with the rebuilt deposit.
                    ImpressionLettreDAT(depotCourant)
            End Select
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Supprimer les mouvements historiques dont le compte n'existe plus dans la table groupe equilibrage
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SuppressionInfoDeGroupeInexistant()
        ' Reloads group names so the ID lists below match the current group table.
        LoadNomDeGroupe()
        Dim listeDeCodeDossier As New List(Of String)
        Dim listeIdGroupe As New List(Of String)
        For Each dvr As DataRowView In DataViewNomGroupe
            listeIdGroupe.Add(dvr("ID"))
            ' Group-owned dossier codes are the negated group ID, so group 12 is kept as DOS_CODE
            ' -12. Negative codes absent from this list are deleted in the first two statements.
            listeDeCodeDossier.Add(TurboDLL.General.TransformeCDec(dvr("ID")) * -1)
        Next
        ' An empty list would produce "NOT IN ()", so when no group exists the else branch clears
        ' every group-linked row without a filter.
        If listeIdGroupe.Count > 0 Then
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE < 0 AND DOS_CODE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeDeCodeDossier, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_GENERALE WHERE DOS_CODE < 0 AND DOS_CODE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeDeCodeDossier, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_DAT WHERE ID_GROUPE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeIdGroupe, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_SICAV WHERE ID_GROUPE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeIdGroupe, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM PORTEFEUILLE_SOLUTION WHERE ID_GROUPE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeIdGroupe, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
            ' Accounts are detached from vanished groups by nulling ID_GROUPE rather than being
            ' deleted.
            TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE VIR_EQUI SET ID_GROUPE = NULL WHERE ID_GROUPE NOT IN (" & TurboDLL.General.ListOfStringToListWithComma(listeIdGroupe, ", ") & ")", AccesModules.ListeModule.ModuleReleve.BDD)
        Else
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE < 0", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_GENERALE WHERE DOS_CODE < 0", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_DAT", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM HISTO_SICAV", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete("UPDATE VIR_EQUI SET ID_GROUPE = NULL", AccesModules.ListeModule.ModuleReleve.BDD)
        End If
        'Un historique de portefeuille sans le portefeuille, ça ne veut rien dire
        TurboDLL.BaseDeDonnees.ExecuterRequete("DELETE FROM HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV NOT IN (SELECT ID_SICAV FROM PORTEFEUILLE_SOLUTION)", AccesModules.ListeModule.ModuleReleve.BDD)
    End Sub

    ''' <summary>
    ''' Flags the first open deposit (DATE_CLOS null) whose ID_GROUPE has no match in
    ''' DataViewNomGroupe. Closed deposits are ignored, and despite its name the flag means a group
    ''' is missing.
    ''' </summary>
    Public Sub CheckCoherenceHistoriquePlacementAvecGroupe()
        Dim isGroupeFound As Boolean = False
        For Each dvrHistoriquePlacement As DataRowView In DataViewHistoriqueDAT
            If DataViewNomGroupe.FindRows(dvrHistoriquePlacement("ID_GROUPE")).Length = 0 AndAlso dvrHistoriquePlacement("DATE_CLOS") Is DBNull.Value Then
                isGroupeFound = True
                Exit For
            End If
        Next
        If isGroupeFound = True Then
            ' The alert is shown before the association dialog opens in group mode (True).
            Alerte1.AlerteAfficherMessage(89610)
            Using frmLien As New FormAssociationDatTauxGroupe(True)
                frmLien.ShowDialog()
                If frmLien.DialogResult = DialogResult.OK Then
                    LoadHistoriquePlacementExcedent()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Looks for any open deposit whose rate converts to zero; closed deposits are skipped.
    ''' </summary>
    Public Sub CheckPresenceDatSansTaux()
        Dim existenceDatSansTaux As Boolean = False
        For Each dvrHistoriquePlacement As DataRowView In DataViewHistoriqueDAT
            If TurboDLL.General.TransformeCDec(dvrHistoriquePlacement("TAUX")) = 0 AndAlso dvrHistoriquePlacement("DATE_CLOS") Is DBNull.Value Then
                existenceDatSansTaux = True
                Exit For
            End If
        Next
        If existenceDatSansTaux Then
            Using frm As New FormAssociationDatTauxGroupe(False)
                frm.ShowDialog()
                If frm.DialogResult = DialogResult.OK Then
                    ' The history is reloaded before the detail grid refresh, so the refresh sees
                    ' the updated deposits.
                    LoadHistoriquePlacementExcedent()
                    Details.DetailRemplirRafraichirDatagrid()
                End If
            End Using
        End If
    End Sub

    Public Sub CheckDatClos()
        ' Selects open deposits whose closing date is today or earlier.
        Dim dtaDepotATerme As DataTable = RecupererDonneesBase("SELECT * FROM HISTO_DAT WHERE DATE_CLOS IS NULL AND DATE_CLOTURE <= " & FormaterDate(Now), AccesModules.ListeModule.ModuleReleve.BDD)
        Dim strListeOfRequete As New List(Of String)
        For Each dtrDepotLigne As DataRow In dtaDepotATerme.Rows
            Dim pivotDepot As New Pivot.Pivot
            Dim remiseDepot As New Pivot.Remise
            ' The destination account is found through the group's placement account
            ' (DOS_CPT_PLACEMENT) in VIR_EQUI.
            Dim dtrDetailGroupe As DataRow = RecupererDonneesDataRow("SELECT * FROM GROUPE_EQUILIBRAGE WHERE ID = " & TurboDLL.General.TransformeCStr(dtrDepotLigne("ID_GROUPE")))
            Dim dtrCompte As DataRow = RecupererDonneesDataRow("SELECT * FROM VIR_EQUI WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(dtrDetailGroupe("DOS_CPT_PLACEMENT")))

            ' First transfer returns the capital, rounded to four decimals, in EUR, dated now.
            Dim transactionDepot As New Pivot.TransactionInformation
            transactionDepot.DateEcheance = Now
            transactionDepot.DomiciliationBancaireDestinataire.CodeDomiciliation = dtrCompte("DOS_CODE")
            transactionDepot.Nature = Pivot.Nature.VirementDeFondParDefaut
            transactionDepot.Libelle = "Cloture " & TurboDLL.General.TransformeCStr(dtrDepotLigne("TYPE_DEPOT"))
            transactionDepot.Montant = Math.Round(TurboDLL.General.TransformeCDec(dtrDepotLigne("CAPITAL")), 4)
            transactionDepot.DomiciliationBancaireDestinataire.Devise = "EUR"
            remiseDepot.ListOfTransaction.Add(transactionDepot)

            Dim transactionInteret As New Pivot.TransactionInformation
            transactionInteret.DateEcheance = Now
            transactionInteret.DomiciliationBancaireDestinataire.CodeDomiciliation = dtrCompte("DOS_CODE")
            transactionInteret.Nature = Pivot.Nature.VirementDeFondParDefaut
            transactionInteret.Libelle = "Intérêt suite à cloture " & TurboDLL.General.TransformeCStr(dtrDepotLigne("TYPE_DEPOT"))
            ' Interest uses the rate, the capital, the opening date and the end date. DATE_CLOS is
            ' used when set, but the query only returns rows where it is null, so DATE_CLOTURE is
            ' always the end date here.
            transactionInteret.Montant = Math.Round(PlacementExcedent.CalculInteretDat(TurboDLL.General.TransformeCDec(dtrDepotLigne("TAUX")), TurboDLL.General.TransformeCDec(dtrDepotLigne("CAPITAL")), dtrDepotLigne("DATE_OUVERTURE"), If(dtrDepotLigne("DATE_CLOS") Is DBNull.Value, dtrDepotLigne("DATE_CLOTURE"), dtrDepotLigne("DATE_CLOS")), True, True), 4)
            transactionInteret.DomiciliationBancaireDestinataire.Devise = "EUR"
            remiseDepot.ListOfTransaction.Add(transactionInteret)

            pivotDepot.FichierPivot = New Pivot.Fichier
            pivotDepot.FichierPivot.ListOfRemise.Add(remiseDepot)

            ' The pivot file holds one remittance with both transfers and is turned into
            ' provisional-entry statements, queued ahead of this deposit's updates.
            strListeOfRequete.AddRange(pivotDepot.ToEcrituresPrevisionelles())
            ' DATE_CLOS is set to DATE_CLOTURE rather than today. The later query relies on this
            ' equality to find deposits closed by this routine.
            strListeOfRequete.Add("UPDATE HISTO_DAT SET DATE_CLOS = " & FormaterDate(dtrDepotLigne("DATE_CLOTURE")) & " WHERE ID = " & TurboDLL.General.TransformeCStr(dtrDepotLigne("ID")))
            ' Marks the group so its balances are recalculated.
            strListeOfRequete.Add("UPDATE GROUPE_EQUILIBRAGE SET CALCUL_SOLDE_NECESSAIRE = True WHERE ID = " & TurboDLL.General.TransformeCStr(dtrDepotLigne("ID_GROUPE")))

            ' Runs for each account inside the loop, before the queued statements are executed.
            ReleveActiverCalculSoldes(TurboDLL.General.TransformeCStr(dtrCompte("DOS_CODE")))
        Next
        ' All deposits are written in one transaction; when nothing is due, the list is empty.
        ExecuterTransaction(strListeOfRequete, AccesModules.ListeModule.ModuleReleve.BDD)

        ' Reads the last alert date from the ini file beside the executable. A missing or
        ' unparsable value falls back to MinValue, so every deposit closed by this routine is
        ' listed.
        Dim dateLastDepotClos As Date = Date.MinValue
        Dim strCheminRalrerex As String = My.Application.Info.DirectoryPath & "\RalreRex.ini"
        Dim fichierIni As New GestionDesFichiersIni.GestionFichierIni(strCheminRalrerex)
        Try
            dateLastDepotClos = Date.Parse(fichierIni.LireINI("TRESORERIE", "DernierDepotClos", dateLastDepotClos.ToShortDateString))
        Catch ex As Exception
            dateLastDepotClos = Date.MinValue
        End Try

        ' Finds deposits closed at their term whose closing date is after the last alert date.
        dtaDepotATerme = RecupererDonneesBase("SELECT * FROM HISTO_DAT WHERE DATE_CLOTURE = DATE_CLOS AND DATE_CLOS > " & FormaterDate(dateLastDepotClos), AccesModules.ListeModule.ModuleReleve.BDD)
        ' The dialog appears only on the placement-history node. The ini date then moves to today,
        ' so these deposits are not shown again. When another node is selected, the date stays put
        ' and they appear later.
        If dtaDepotATerme.Rows.Count > 0 AndAlso General.gstrNoeudSelectionne = AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT Then
            Using frmAlerte As New FormDepotClos(dtaDepotATerme)
                frmAlerte.ShowDialog()
            End Using
            fichierIni.EcrireINI("TRESORERIE", "DernierDepotClos", Now.ToShortDateString)
        End If
    End Sub

    ''' <summary>
    ''' Read-only accessors let other code use the module's views without replacing the references.
    ''' </summary>
    Public ReadOnly Property DataViewHistoriquePlacementExcedent As DataView
        Get
            Return dvHistoriquePlacementExcedent
        End Get
    End Property

    Public ReadOnly Property DataViewHistoriqueDAT As DataView
        Get
            Return dvHistoriqueDat
        End Get
    End Property

    Public ReadOnly Property DataViewHistoriqueOPCVM As DataView
        Get
            Return dvHistoriqueOPCVM
        End Get
    End Property

End Module
