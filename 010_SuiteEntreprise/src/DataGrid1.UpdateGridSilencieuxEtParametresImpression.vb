' Refreshes the status columns of two DevExpress grids without user interaction: the outbox and
' the parapheur's pending files. For each listed file still on disk, it builds a
' ParapheurValideur, reads the signature, validation and attachment states, and writes them into
' the DataView bound to the grid. Outbox rows also get a sync time from SYNC_FILE_TSS, looked up
' by the file hash. Each refresh wraps its edits in BeginDataUpdate/EndDataUpdate and then redraws
' the toolbar and the detail pane. The file also holds a small treasury value holder, a
' target-module enum, delegate signatures, and a print-settings class that turns a sort column and
' order into translated titles.
Imports TurboDLL
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules.AccesModule
Imports System.Data.SqlClient


Partial Module DataGrid1


    ''' <summary>
    ''' Writes FLUX_SIGNE, FLUX_VALIDE, PIECE_JOINTE and SYNCHRO into each row of the outbox view. A
    ''' row whose CHEMIN_COMPLET no longer exists on disk keeps whatever values it had before.
    ''' </summary>
    Public Sub UpdateGridSilencieuxTramissionBoiteDEnvoi()

        ' The grid control may not be created yet, and then there is nothing to refresh.
        If gcFrame2TransmissionBoiteEnvoi Is Nothing Then Exit Sub
        ' Runs only while the outbox node is the one shown, so the grid's DataSource is known to
        ' be the outbox view.
        If gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then Exit Sub

        Try
            Dim ClassParapheurValideur As ParapheurValideur.ClassParapheurValideur
            Dim dr As DataRow
            Dim strCheminFichier As String

            ' Suspends grid recalculation while many cells are written. It must be matched by
            ' EndDataUpdate, below or in the Catch, or the grid stays frozen.
            gvFrame2TransmissionBoiteEnvoi.BeginDataUpdate()
            ' DirectCast throws if DataSource is not a DataView. The Catch then logs the error and
            ' still ends the data update.
            Dim dataview As DataView = DirectCast(gvFrame2TransmissionBoiteEnvoi.DataSource, DataView)
            ' Writing through DataRowView changes the underlying DataTable rows the grid displays.
            For Each dataRowView As DataRowView In dataview
                ' ici mettre a jour si fichier signé ou pas

                strCheminFichier = TransformeCStr(dataRowView("CHEMIN_COMPLET"), False, True)

                If System.IO.File.Exists(strCheminFichier) Then

                    ClassParapheurValideur = New ParapheurValideur.ClassParapheurValideur(strCheminFichier, Nothing)

                    ' FLUX_SIGNE is written only when both the serial-number flag and the
                    ' parapheur activation check are true; otherwise the column keeps its prior
                    ' value.
                    If NumeroSerie.Parapheur AndAlso ParapheurValideur.Parapheur_fct_Parapheur_Active() Then
                        If Not ClassParapheurValideur.FluxSigne Then
                            dataRowView("FLUX_SIGNE") = 1
                        Else
                            dataRowView("FLUX_SIGNE") = 0
                        End If
                    End If

                    ' Stores the numeric value of the FluxValide enum, and only when the TSS suite
                    ' is licensed and active.
                    If NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                        dataRowView("FLUX_VALIDE") = CInt(ClassParapheurValideur.FluxValide)
                    End If

                    ' PIECE_JOINTE is always set, whatever the licence flags: 1 when
                    ' FluxValideWithPieceJointe equals one of the four listed states, 0 otherwise.
                    If ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_CHIFFRE_VERIFIE _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = 4 _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_ENCRYPTE_VERIFIE_ATTACHE _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_VERIFIE_ATTACHE_ENTETE_CACHE Then
                        dataRowView("PIECE_JOINTE") = 1
                    Else
                        dataRowView("PIECE_JOINTE") = 0
                    End If

                    ' Finds the sync record by the validated file hash, with single quotes doubled
                    ' for the SQL literal. When no row matches, dr is Nothing and SYNCHRO is left
                    ' unchanged.
                    dr = BaseDeDonnees.RecupererDonneesDataRow("SELECT DATE_ACTION, DATE_DERNIER_ENVOI FROM SYNC_FILE_TSS WHERE HASH_B64 = '" & Replace(ClassParapheurValideur.Contenu_Fichier.Hash_Fichier_Valide, "'", "''") & "'", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD(), Nothing, True, -1, Nothing, Nothing)

                    If dr IsNot Nothing Then
                        ' A null DATE_DERNIER_ENVOI means the file has no recorded send yet.
                        If dr("DATE_DERNIER_ENVOI") Is System.DBNull.Value Then

                            ' For an unsigned file or flow, SYNCHRO shows DATE_ACTION as the
                            ' current culture's short date, a space, then the short time. Any
                            ' other state shows "En cours".
                            If ClassParapheurValideur.FluxValide = ParapheurValideur.EtatValidationFlux.FICHIER_NON_SIGNE OrElse _
                                ClassParapheurValideur.FluxValide = ParapheurValideur.EtatValidationFlux.FLUX_NON_SIGNÉ Then

                                dataRowView("SYNCHRO") = (CType(dr("DATE_ACTION"), DateTime).ToShortDateString & " " & CType(dr("DATE_ACTION"), DateTime).ToShortTimeString)
                            Else

                                dataRowView("SYNCHRO") = "En cours"

                            End If
                        Else
                            ' Once a send is recorded, its date and time replace the action date,
                            ' in the same format.
                            dataRowView("SYNCHRO") = CType(dr("DATE_DERNIER_ENVOI"), DateTime).ToShortDateString & " " & CType(dr("DATE_DERNIER_ENVOI"), DateTime).ToShortTimeString
                        End If
                    End If

                End If

            Next

            gvFrame2TransmissionBoiteEnvoi.EndDataUpdate()

            ' Redraws the grid after the batch of edits has been released by EndDataUpdate.
            gvFrame2TransmissionBoiteEnvoi.RefreshData()

            ' Runs once, after every row has built its own validator.
            ContenuFichier.ResetAvailableObjParapheurValideur()

            ' Toolbar buttons and the detail pane are recomputed from the freshly written row
            ' values.
            DataGridGestionBoutonsToolbar()

            Details.DetailRemplirRafraichirDatagrid()

        Catch ex As Exception

            ' Logs the full exception text at severity 2. Rows processed before the failing one
            ' keep their new values, and the rows after it are not updated.
            AddErreurSev2ToLog("Erreur lors de l'update silencieux de la boite d'envoi : " & ex.ToString)

            ' Nested Try so that a failure in EndDataUpdate itself cannot escape the handler.
            Try
                gvFrame2TransmissionBoiteEnvoi.EndDataUpdate()
            Catch
            End Try

        End Try

    End Sub


    ''' <summary>
    ''' Same pass as the outbox refresh, but for files waiting in the parapheur. It writes only
    ''' FLUX_VALIDE and PIECE_JOINTE, with no signature column and no sync lookup.
    ''' </summary>
    Private Sub UpdateGridSilencieuxParapheurFichierEnAttente()

        If gcFrame2ParapheurFichiersEnAttente Is Nothing Then Exit Sub
        ' Runs only while the pending-files node is displayed, so the DataSource is that view.
        If gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE Then Exit Sub

        Try
            Dim ClassParapheurValideur As ParapheurValideur.ClassParapheurValideur
            Dim strCheminFichier As String

            ' Paired with EndDataUpdate below and in the Catch, so the grid is never left
            ' suspended.
            gvFrame2ParapheurFichiersEnAttente.BeginDataUpdate()
            Dim dataview As DataView = DirectCast(gvFrame2ParapheurFichiersEnAttente.DataSource, DataView)
            For Each dataRowView As DataRowView In dataview
                ' ici mettre a jour si fichier signé ou pas

                strCheminFichier = TransformeCStr(dataRowView("CHEMIN_COMPLET"), False, True)

                If System.IO.File.Exists(strCheminFichier) Then

                    ClassParapheurValideur = New ParapheurValideur.ClassParapheurValideur(strCheminFichier, Nothing)

                    ' Same licence gate as in the outbox: without an active TSS suite, FLUX_VALIDE
                    ' keeps its previous value.
                    If NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                        dataRowView("FLUX_VALIDE") = CInt(ClassParapheurValideur.FluxValide)
                    End If

                    ' Same four-state attachment test as the outbox, so both grids mark
                    ' attachments alike.
                    If ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_CHIFFRE_VERIFIE _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = 4 _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_ENCRYPTE_VERIFIE_ATTACHE _
                    OrElse ClassParapheurValideur.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.ENVELOPPE_VERIFIE_ATTACHE_ENTETE_CACHE Then
                        dataRowView("PIECE_JOINTE") = 1
                    Else
                        dataRowView("PIECE_JOINTE") = 0
                    End If

                End If
            Next

            ' Releases the suspended updates before RefreshData redraws the grid.
            gvFrame2ParapheurFichiersEnAttente.EndDataUpdate()

            gvFrame2ParapheurFichiersEnAttente.RefreshData()

            ContenuFichier.ResetAvailableObjParapheurValideur()

            DataGridGestionBoutonsToolbar()

            Details.DetailRemplirRafraichirDatagrid()

        Catch ex As Exception

            ' Logs and stops. Rows already processed keep their new values.
            AddErreurSev2ToLog("Erreur lors de l'update silencieux des fichiers en attente du parapheur : " & ex.ToString)

            ' Ends the suspended update even after an error, and swallows any failure from doing
            ' so.
            Try
                gvFrame2ParapheurFichiersEnAttente.EndDataUpdate()
            Catch
            End Try

        End Try


    End Sub


    ''' <summary>
    ''' Holds one value-dated amount, a forecast amount and a DosCode. Its defaults are MinValue, 0,
    ''' 0 and -1, so unset fields can be told apart from real data.
    ''' </summary>
    Private Class ObjTableauTresoDetaillee

        Private _DateValeur As DateTime = DateTime.MinValue
        Private _MontantValeur As Decimal = 0
        Private _MontantValeurPrev As Decimal = 0
        ''' <summary>
        ''' -1 marks a DosCode that has not been assigned.
        ''' </summary>
        Private _DosCode As Integer = -1

        Public Property DateValeur() As DateTime
            Get
                DateValeur = _DateValeur
            End Get
            Set(ByVal value As DateTime)
                _DateValeur = value
            End Set
        End Property

        Public Property MontantValeur() As Decimal
            Get
                MontantValeur = _MontantValeur
            End Get
            Set(ByVal value As Decimal)
                _MontantValeur = value
            End Set
        End Property

        Public Property MontantValeurPrev() As Decimal
            Get
                MontantValeurPrev = _MontantValeurPrev
            End Get
            Set(ByVal value As Decimal)
                _MontantValeurPrev = value
            End Set
        End Property

        Public Property DosCode() As Integer
            Get
                DosCode = _DosCode
            End Get
            Set(ByVal value As Integer)
                _DosCode = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The explicit values 0 and 1 fix the integer each target maps to.
    ''' </summary>
    Public Enum ModuleCible
        BoiteEnvoi = 0
        Parapheur = 1
    End Enum

    ''' <summary>
    ''' Delegate signatures for grid, transmission, detail and final-update routines, typed to match
    ''' subs with these parameter lists.
    ''' </summary>
    Private Delegate Sub InvokeMethodUpdateGrid(ByVal strFichier As String, ByVal lignes() As DataRow)

    Private Delegate Sub InvokeMethodUpdateGridTransmission(ByVal strFichier As String)

    Private Delegate Sub InvokeMethodUpdateDetail()
    Private Delegate Sub InvokeMethodFinalUpdateGrid()


    ''' <summary>
    ''' Caches translated sort titles for printing. Setting NomColonne or OrdreDeTri recomputes them
    ''' at once, and the getTitre properties only read the cached strings.
    ''' </summary>
    Public Class ParametresImpression

        Private strNomColonne As String = ""
        ''' <summary>
        ''' Until OrdreDeTri is set, getTitreOrdreDeTri returns an empty string.
        ''' </summary>
        Private intDevExpressOrdreDeTri As DevExpress.Data.ColumnSortOrder
        Private strTitreOrdreDeTitre As String = ""
        Private strTitreTriColonne As String = ""
        Private strTitreTriColonneSousTotal As String = ""

        Public Property NomColonne() As String
            Get
                NomColonne = strNomColonne
            End Get
            Set(ByVal Value As String)
                strNomColonne = Value
                ' Titles are rebuilt on every assignment, even when the name is unchanged.
                TitreTriColonne()
            End Set
        End Property

        Public Property OrdreDeTri() As DevExpress.Data.ColumnSortOrder
            Get
                OrdreDeTri = intDevExpressOrdreDeTri
            End Get
            Set(ByVal Value As DevExpress.Data.ColumnSortOrder)
                intDevExpressOrdreDeTri = Value
                ' Rebuilds the order title from the new value.
                TitreOrdreDeTri()
            End Set
        End Property

        Public ReadOnly Property getTitreOrdreDeTri() As String
            Get
                getTitreOrdreDeTri = strTitreOrdreDeTitre
            End Get
        End Property

        Public ReadOnly Property getTitreTriColonne() As String
            Get
                getTitreTriColonne = strTitreTriColonne
            End Get
        End Property

        Public ReadOnly Property getTitreTriColonneSousTotal() As String
            Get
                getTitreTriColonneSousTotal = strTitreTriColonneSousTotal
            End Get
        End Property

        Private Sub TitreOrdreDeTri()

            ' Only Ascending and Descending produce a title. Any other order leaves the previous
            ' title in place instead of clearing it.
            If intDevExpressOrdreDeTri = DevExpress.Data.ColumnSortOrder.Ascending Then

                strTitreOrdreDeTitre = "(" & TurboDLL.General.Traduire("ordre croissant") & ")"

            ElseIf intDevExpressOrdreDeTri = DevExpress.Data.ColumnSortOrder.Descending Then

                strTitreOrdreDeTitre = "(" & TurboDLL.General.Traduire("ordre décroissant") & ")"

            End If

        End Sub

        Private Sub TitreTriColonne()

            ' A name that matches no Case leaves both titles as they were. The DEV_ and BQE_PAYS
            ' cases set only the sort title, so the subtotal title is kept. For example,
            ' "BENEF_CODE" then "DEV_TAUX" gives the sort-by-rate title but still the
            ' beneficiary-code subtotal title.
            Select Case strNomColonne

                Case "BENEF_CODE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par code bénéficiaire")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour ce code bénéficiaire")

                Case "BENEF_CODEPAYS"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par code pays")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour ce code pays")

                ' The beneficiary and transfer variants of a column share the same titles, so
                ' grids built on either table print alike.
                Case "BENEF_REPERE", "VIR_REPERE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par groupe")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour ce groupe")

                Case "BENEF_RS", "VIR_RS"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par raison sociale")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour cette raison sociale")

                Case "BQE_NOM", "VIR_BQE_NOM"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par banque")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour cette banque")

                ' The transfer (VIR_) and CT_ columns share titles, and both subtotal texts count
                ' transfers.
                Case "VIR_EXECUTION", "CT_EXECUTION"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par date d'exécution")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour cette date d'exécution")

                Case "VIR_LIBELLE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par libellé")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour ce libellé")

                Case "VIR_MONTANT", "CT_MONTANT"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par montant")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour ce montant")

                Case "VIR_REF_OPE", "CT_REF_ID"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par référence opération")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour cette référence")

                Case "VIR_DEVISE", "CT_DEVISE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par devise")
                    strTitreTriColonneSousTotal = TurboDLL.General.Traduire("Nombre de virements pour cette devise")

                Case "DEV_INTITULE_PAYS"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par nom de pays")

                Case "DEV_INTITULE_DEVISE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par intitulé de devise")

                Case "DEV_ISO_PAYS"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par code pays")

                Case "DEV_ISO_DEVISE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par code devise")

                Case "DEV_DECIMALE"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par nombre de décimales")

                Case "DEV_TAUX"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par taux")

                Case "BQE_PAYS"

                    strTitreTriColonne = TurboDLL.General.Traduire("Tri par pays")

            End Select

        End Sub

    End Class

End Module
