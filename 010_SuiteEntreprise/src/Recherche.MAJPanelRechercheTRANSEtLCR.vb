' Refreshes the search-panel controls for the transmission screens and for the screen of replies
' to LCRs to pay, reading lists through TurboDLL.BaseDeDonnees.RecupererDonneesBase. The server,
' company and bank-account combos share one pattern. Each queries its rows, copies them into a
' typed display table and adds a placeholder row: always for servers, and only when the result is
' empty for companies and accounts. Each then builds a sorted DataView for lookups and rebinds the
' combo only when forced, when it is empty, when its item count differs or when an earlier entry
' is missing. The account combo reads the selected company, so the company combo must be refreshed
' first; the account method then calls the RIB loader, which reads both selections. The shared
' values gintSocieteSelectionne, intCompteSelectionReleve and strBanqueReleve carry the chosen
' company, account and bank from one refresh to the next.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports ComponentFactory
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports XtraReportEcheanciers
Imports TurboCha
Imports DevExpress.Utils

Partial Module Recherche

#Region "Transmission"

    ''' <summary>
    ''' Refreshes the transmission-operation panel by rebuilding the server combo. The force flag is
    ''' forwarded, but the first argument is always passed as False, so after any rebuild the combo
    ''' falls back to index 0 instead of restoring the earlier selection.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRANS_OPERATION(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        MAJcboselectionTransmissionOperationsServeur(False, blnForcerRafraichissementPanel)
    End Sub

    ''' <summary>
    ''' Prepares the outbox search panel. It shows or hides two layout items from licence and
    ''' activation checks, refills the operation-type and file-name combos, and then hands over to
    ''' RechercheTraitementRechercheTRANS_BOITE_ENVOI.
    ''' </summary>
    Public Sub RechercheMAJPanelRechercheTRANS_BOITE_ENVOI()
        Dim dtsaisie_semi_auto As DataTable


        ' Item 4 is shown only when NumeroSerie.TSS is True and TSS.IsSuiteActive() also returns
        ' True; every other combination hides it with LayoutVisibility.Never.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS = False OrElse (TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS = True AndAlso TurboDLL.TSS.IsSuiteActive() = False) Then
            lciSelectionTransmissionBoiteEnvoi4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciSelectionTransmissionBoiteEnvoi4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Same rule for item 3, keyed on NumeroSerie.Parapheur and on
        ' Parapheur_fct_Parapheur_Active().
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur = False OrElse (TurboDLL.AccesModules.AccesModule.NumeroSerie.Parapheur = True AndAlso TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active() = False) Then
            lciSelectionTransmissionBoiteEnvoi3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciSelectionTransmissionBoiteEnvoi3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Both item lists are cleared before they are refilled, which keeps the method repeatable;
        ' without this, each refresh would append a second copy of every entry.
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties.Items.Clear()
        cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties.Items.Clear()


        ' The first entry is an empty string, which lets the user pick no operation type. The
        ' other labels are fixed text and are not read from a database.
        cbeSelectionTransmissionBoiteEnvoiTypeOperation.Properties.Items.AddRange(New String() { _
                                                 "", _
                                                 "Crédit après échéance", _
                                                 "Escompte en compte", _
                                                 "LCR", _
                                                 "Image Chèques", _
                                                 "MT101 (SWIFT)", _
                                                "Prélèvement", _
                                                "Prélèvement SEPA", _
                                                "Réponse aux LCR", _
                                                "Téléreglement", _
                                                "Virement", _
                                                "Virement commercial", _
                                                "Virement international", _
                                                "Virement SEPA", _
                                                "Virement de Trésorerie", _
                                                "Virement multi-ordonnateurs (VMO)"})


        ' File-name suggestions come from the SAISIE_SEMI_AUTO rows whose NOM_COMPOSANT equals
        ' this control's Name, oldest last entry first, with ties ordered by text. Renaming the
        ' control would detach it from its stored entries.
        dtsaisie_semi_auto = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT TEXTE_SAISI FROM SAISIE_SEMI_AUTO WHERE NOM_COMPOSANT = '" & cbeSelectionTransmissionBoiteEnvoiNomFichier.Name & "' ORDER BY DATE_DERNIERE_SAISIE ASC, TEXTE_SAISI ASC", TurboDLL.BaseDeDonnees.ListeBDD.CUSTOM)

        ' A Nothing result from the query simply leaves the file-name combo empty.
        If dtsaisie_semi_auto IsNot Nothing Then
            For Each drsaisie_semi_auto As DataRow In dtsaisie_semi_auto.Rows
                cbeSelectionTransmissionBoiteEnvoiNomFichier.Properties.Items.Add(drsaisie_semi_auto("TEXTE_SAISI").ToString)
            Next
        End If

        ' RECUPERATION DES VALEURS SELECTIONNEES POUR LE PANEL DE RECHERCHE
        Dim pinstr_TRANS_BOITE_ENVOI As String = Nothing
        RechercheTraitementRechercheTRANS_BOITE_ENVOI(pinstr_TRANS_BOITE_ENVOI)

    End Sub

    ''' <summary>
    ''' Rebuilds the server combo from the SERVEUR table. The combo is rebound only when a refresh
    ''' is forced, when it is empty, when its item count differs from the new table's row count, or
    ''' when one of its current names is no longer found. Otherwise the existing binding and
    ''' selection stay untouched.
    ''' </summary>
    Private Sub MAJcboselectionTransmissionOperationsServeur(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtSelectionTransmissionOperationsServeur As New DataTable
        Dim dtSelectionTransmissionOperationsServeurAfficher As New DataTable
        Dim dvSelectionTransmissionOperationsServeurAfficher As DataView
        Dim adcSelectionTransmissionOperationsServeur As DataColumn
        Dim intSelectionTransmissionOperationsServeur As Integer
        Dim drSelectionTransmissionOperationsServeur As DataRow = Nothing
        Dim drSelectionTransmissionOperationsServeurAfficher As DataRow = Nothing
        Dim blnMAJListeSelectionTransmissionOperationsServeur As Boolean
        Dim intSelectionTransmissionOperationsServeurCourant As Integer

        blnMAJListeSelectionTransmissionOperationsServeur = False

        adcSelectionTransmissionOperationsServeur = New DataColumn
        Dim strSelectionTransmissionOperationsServeur As String = "SELECT DISTINCT ID_SERVEUR AS ID_SERVEUR, NOM_SERVEUR FROM SERVEUR ORDER BY NOM_SERVEUR;"
        ' Servers are read from the transmission module's database. The company and account lists
        ' use ModuleSociete.BDD(), and the typed-text suggestions use ListeBDD.CUSTOM.
        dtSelectionTransmissionOperationsServeur = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectionTransmissionOperationsServeur, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD())

        ' Builds a two-column display table: NOM_SERVEUR as String, then ID_SERVEUR as Int32. The
        ' order matters, because the change check below reads column 0 of each bound item as the
        ' name.
        For intSelectionTransmissionOperationsServeur = 0 To 1
            adcSelectionTransmissionOperationsServeur = New DataColumn
            Select Case intSelectionTransmissionOperationsServeur
                Case 0
                    adcSelectionTransmissionOperationsServeur.DataType = System.Type.GetType("System.String")
                    adcSelectionTransmissionOperationsServeur.ColumnName = "NOM_SERVEUR"
                Case 1
                    adcSelectionTransmissionOperationsServeur.DataType = System.Type.GetType("System.Int32")
                    adcSelectionTransmissionOperationsServeur.ColumnName = "ID_SERVEUR"
            End Select
            dtSelectionTransmissionOperationsServeurAfficher.Columns.Add(adcSelectionTransmissionOperationsServeur)
        Next

        ' Copies each query row into the display table. An ID_SERVEUR value that cannot be
        ' converted to Int32 makes this assignment throw.
        For Each drSelectionTransmissionOperationsServeur In dtSelectionTransmissionOperationsServeur.Rows
            drSelectionTransmissionOperationsServeurAfficher = dtSelectionTransmissionOperationsServeurAfficher.NewRow
            drSelectionTransmissionOperationsServeurAfficher("NOM_SERVEUR") = drSelectionTransmissionOperationsServeur("NOM_SERVEUR")
            drSelectionTransmissionOperationsServeurAfficher("ID_SERVEUR") = drSelectionTransmissionOperationsServeur("ID_SERVEUR")
            dtSelectionTransmissionOperationsServeurAfficher.Rows.Add(drSelectionTransmissionOperationsServeurAfficher)
        Next

        ' The "-- TOUS SERVEURS --" row with id -1 is always inserted at position 0, so the bound
        ' combo lists it first whatever the names are. The row count compared below includes it:
        ' three servers in the database give four rows.
        drSelectionTransmissionOperationsServeur = dtSelectionTransmissionOperationsServeurAfficher.NewRow
        drSelectionTransmissionOperationsServeur("NOM_SERVEUR") = "-- TOUS SERVEURS --"
        drSelectionTransmissionOperationsServeur("ID_SERVEUR") = -1
        dtSelectionTransmissionOperationsServeurAfficher.Rows.InsertAt(drSelectionTransmissionOperationsServeur, 0)

        ' The view sorted on NOM_SERVEUR serves only for Find lookups by name. The combo is bound
        ' to the table itself, so it shows the table's row order, not the view's.
        dvSelectionTransmissionOperationsServeurAfficher = New DataView(dtSelectionTransmissionOperationsServeurAfficher)
        dvSelectionTransmissionOperationsServeurAfficher.Sort = "NOM_SERVEUR"

        If blnForcerRafraichissementPanel = False Then
            ' Example: the combo holds 4 items and the new table has 4 rows, so each old item's
            ' name is looked up with Find, and a single miss, such as a renamed server, sets the
            ' rebuild flag. With 3 items against 4 rows, the flag is set without any lookup.
            If cboselectionTransmissionOperationsServeur.Items.Count > 0 And cboselectionTransmissionOperationsServeur.Items.Count = dvSelectionTransmissionOperationsServeurAfficher.Table.Rows.Count Then
                For Each dv As DataRowView In cboselectionTransmissionOperationsServeur.Items
                    If dvSelectionTransmissionOperationsServeurAfficher.Find(dv(0)) = -1 Then
                        blnMAJListeSelectionTransmissionOperationsServeur = True
                        Exit For
                    End If
                Next
            Else
                blnMAJListeSelectionTransmissionOperationsServeur = True
            End If
        Else
            blnMAJListeSelectionTransmissionOperationsServeur = True
        End If

        If blnMAJListeSelectionTransmissionOperationsServeur = True Then
            If blnForcerRafraichissementPanel = True Then
                intSelectionTransmissionOperationsServeurCourant = 0
            Else
                ' The position is read before DataSource is replaced, because rebinding changes
                ' the selection. Find returns -1 when the value is not in the view.
                intSelectionTransmissionOperationsServeurCourant = dvSelectionTransmissionOperationsServeurAfficher.Find(cboselectionTransmissionOperationsServeur.SelectedValue)
            End If

            ' Configuration
            cboselectionTransmissionOperationsServeur.ValueMember = "ID_SERVEUR"
            cboselectionTransmissionOperationsServeur.DisplayMember = "NOM_SERVEUR"
            ' DataSource is assigned after ValueMember and DisplayMember, so the combo binds with
            ' both members already set. SelectedValue then returns ID_SERVEUR and the text shows
            ' NOM_SERVEUR.
            cboselectionTransmissionOperationsServeur.DataSource = dtSelectionTransmissionOperationsServeurAfficher

            ' With blnDropDownCombo True, the earlier position is restored unless it was -1 or a
            ' refresh was forced. In every other case, index 0 is selected, which is the "-- TOUS
            ' SERVEURS --" row.
            If blnDropDownCombo = True And cboselectionTransmissionOperationsServeur.Items.Count > 0 Then
                If intSelectionTransmissionOperationsServeurCourant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionTransmissionOperationsServeur.SelectedIndex = intSelectionTransmissionOperationsServeurCourant
                Else
                    cboselectionTransmissionOperationsServeur.SelectedIndex = 0
                End If
            Else
                If cboselectionTransmissionOperationsServeur.Items.Count > 0 Then
                    cboselectionTransmissionOperationsServeur.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the action-journal panel. Two list refreshers run first with the force flag, and
    ''' False replaces blnDropDownCombo. The action-performed combo is then refilled with the texts
    ''' stored in SAISIE_SEMI_AUTO under that control's Name, in the same order as the outbox file
    ''' names.
    ''' </summary>
    Private Sub RechercheMAJPanelRechercheTRANS_JOURNAL_ACTION(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)

        MAJlueselectionTransmissionJournalActionProfilUtilise(False, blnForcerRafraichissementPanel)
        MAJlueselectionTransmissionJournalActionActionEffectuee(False, blnForcerRafraichissementPanel)

        ' The combo is cleared before the query, so a refresh never doubles the suggestions. A
        ' Nothing result leaves the combo empty.
        cbeSelectionTransmissionJournalActionActionEffectuee.Properties.Items.Clear()
        Dim dtsaisie_semi_auto As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT TEXTE_SAISI FROM SAISIE_SEMI_AUTO WHERE NOM_COMPOSANT = '" & cbeSelectionTransmissionJournalActionActionEffectuee.Name & "' ORDER BY DATE_DERNIERE_SAISIE ASC, TEXTE_SAISI ASC", TurboDLL.BaseDeDonnees.ListeBDD.CUSTOM)

        If dtsaisie_semi_auto IsNot Nothing Then
            For Each drsaisie_semi_auto As DataRow In dtsaisie_semi_auto.Rows
                cbeSelectionTransmissionJournalActionActionEffectuee.Properties.Items.Add(drsaisie_semi_auto("TEXTE_SAISI").ToString)
            Next
        End If

    End Sub

#End Region

#Region "Transmission ReponseAuxLCRAPayer"

    ''' <summary>Recherche dans ReponseAuxLCRAPayer : MAJ du combo des sociétés</summary>
    Private Sub MAJcboselectionReleveReponseAuxLCRAPayerSociete(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        ' Builds the company combo for the LCR-replies panel, then tries to reselect the company
        ' whose code is held in gintSocieteSelectionne. Afterwards, that value holds the code of
        ' the company actually selected.
        Dim dtSelectionReleveReponseAuxLCRAPayerSociete As New DataTable
        Dim dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher As New DataTable
        Dim dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher As DataView
        Dim adcSelectionReleveReponseAuxLCRAPayerSociete As DataColumn
        Dim intSelectionReleveReponseAuxLCRAPayerSociete As Integer
        Dim drSelectionReleveReponseAuxLCRAPayerSociete As DataRow = Nothing
        Dim drSelectionReleveReponseAuxLCRAPayerSocieteAfficher As DataRow = Nothing
        Dim blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete As Boolean
        Dim intSelectionReleveReponseAuxLCRAPayerSocieteCourant As Integer

        blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete = False

        adcSelectionReleveReponseAuxLCRAPayerSociete = New DataColumn
        Dim strSelectionReleveReponseAuxLCRAPayerSociete As String
        Dim strRechercheListeFiltreSociete As String = ""
        Dim blnDoSontNull As Boolean = False

        ' The account filter has three cases. With the checkbox ticked, DOS_CODE must be in the
        ' list returned by Reponse_aux_LCR.GetListeCompteWithLcrAPayer, which receives the
        ' restriction flag and the history checkbox. Otherwise, when gblnRestreindreSociete is
        ' True, it must be in gstrListeComptes. In any other case, no filter is added.
        If ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked = True Then
            strRechercheListeFiltreSociete = " Domiciliation_Societe.DOS_CODE IN (" & Reponse_aux_LCR.GetListeCompteWithLcrAPayer(gblnRestreindreSociete, ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Checked) & ") AND "
        ElseIf gblnRestreindreSociete = True Then
            strRechercheListeFiltreSociete = " Domiciliation_Societe.DOS_CODE IN (" & gstrListeComptes & ") AND "
        End If

        ' An empty id list produces "IN () AND ", which is not valid SQL. Detecting that ending
        ' lets the method unbind the combo and stop before querying. The unbound combo then has no
        ' SelectedValue, so the account refresh also stops, and gintSocieteSelectionne is left
        ' unchanged.
        blnDoSontNull = strRechercheListeFiltreSociete.EndsWith("() AND ")

        If blnDoSontNull = True Then
            cboselectionReleveReponseAuxLCRAPayerSociete.DataSource = Nothing
            Exit Sub
        End If

        ' The filter carries its own trailing "AND" because it sits between two join conditions,
        ' so an empty filter leaves the WHERE clause intact. A company appears only if one of its
        ' domiciliations is linked in no_emetteur with APPL_CODE 'TRVW'.
        strSelectionReleveReponseAuxLCRAPayerSociete = "SELECT DISTINCT domiciliation_societe.SOC_CODE, societe.SOC_NOM FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strRechercheListeFiltreSociete & "no_emetteur.DOS_CODE = domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' ORDER BY societe.SOC_NOM;"
        dtSelectionReleveReponseAuxLCRAPayerSociete = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectionReleveReponseAuxLCRAPayerSociete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

        ' Display columns: SOC_NOM as String at index 0 and SOC_CODE as Double at index 1. The
        ' change check below reads index 0 of each bound item as the name.
        For intSelectionReleveReponseAuxLCRAPayerSociete = 0 To 1
            adcSelectionReleveReponseAuxLCRAPayerSociete = New DataColumn
            Select Case intSelectionReleveReponseAuxLCRAPayerSociete
                Case 0
                    adcSelectionReleveReponseAuxLCRAPayerSociete.DataType = System.Type.GetType("System.String")
                    adcSelectionReleveReponseAuxLCRAPayerSociete.ColumnName = "SOC_NOM"
                Case 1
                    adcSelectionReleveReponseAuxLCRAPayerSociete.DataType = System.Type.GetType("System.Double")
                    adcSelectionReleveReponseAuxLCRAPayerSociete.ColumnName = "SOC_CODE"
            End Select
            dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Columns.Add(adcSelectionReleveReponseAuxLCRAPayerSociete)
        Next

        For Each drSelectionReleveReponseAuxLCRAPayerSociete In dtSelectionReleveReponseAuxLCRAPayerSociete.Rows
            drSelectionReleveReponseAuxLCRAPayerSocieteAfficher = dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher.NewRow
            drSelectionReleveReponseAuxLCRAPayerSocieteAfficher("SOC_NOM") = drSelectionReleveReponseAuxLCRAPayerSociete("SOC_NOM")
            drSelectionReleveReponseAuxLCRAPayerSocieteAfficher("SOC_CODE") = drSelectionReleveReponseAuxLCRAPayerSociete("SOC_CODE")
            dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Rows.Add(drSelectionReleveReponseAuxLCRAPayerSocieteAfficher)
        Next

        ' Unlike the server list, the "Aucune société." placeholder with code -1 is added only
        ' when the query returns no rows. A non-empty list therefore has no neutral first entry.
        If dtSelectionReleveReponseAuxLCRAPayerSociete.Rows.Count = 0 Then
            drSelectionReleveReponseAuxLCRAPayerSociete = dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher.NewRow
            drSelectionReleveReponseAuxLCRAPayerSociete("SOC_NOM") = "Aucune société."
            drSelectionReleveReponseAuxLCRAPayerSociete("SOC_CODE") = -1
            dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Rows.InsertAt(drSelectionReleveReponseAuxLCRAPayerSociete, 0)
        End If


        ' The view is sorted on SOC_NOM for the change check. It is re-sorted on SOC_CODE further
        ' down to look up the remembered company.
        dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher = New DataView(dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher)
        dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Sort = "SOC_NOM ASC"

        If blnForcerRafraichissementPanel = False Then
            ' Same change test as for servers. A rebuild is needed when forced, when the combo is
            ' empty or its count differs, or when one of its current names cannot be found in the
            ' new list.
            If cboselectionReleveReponseAuxLCRAPayerSociete.Items.Count > 0 And cboselectionReleveReponseAuxLCRAPayerSociete.Items.Count = dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Table.Rows.Count Then
                For Each dv As DataRowView In cboselectionReleveReponseAuxLCRAPayerSociete.Items
                    If dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Find(dv(0)) = -1 Then
                        blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete = True
                        Exit For
                    End If
                Next
            Else
                blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete = True
            End If
        Else
            blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete = True
        End If

        ' Binding and selection follow the server combo's rules. When the combo is not rebound,
        ' the lookup below still runs against the new view.
        If blnMAJListeSelectionReleveReponseAuxLCRAPayerSociete = True Then
            If blnForcerRafraichissementPanel = True Then
                intSelectionReleveReponseAuxLCRAPayerSocieteCourant = 0
            Else
                intSelectionReleveReponseAuxLCRAPayerSocieteCourant = dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Find(cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue)
            End If

            ' Configuration
            cboselectionReleveReponseAuxLCRAPayerSociete.ValueMember = "SOC_CODE"
            cboselectionReleveReponseAuxLCRAPayerSociete.DisplayMember = "SOC_NOM"
            cboselectionReleveReponseAuxLCRAPayerSociete.DataSource = dtSelectionReleveReponseAuxLCRAPayerSocieteAfficher

            If blnDropDownCombo = True And cboselectionReleveReponseAuxLCRAPayerSociete.Items.Count > 0 Then
                If intSelectionReleveReponseAuxLCRAPayerSocieteCourant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionReleveReponseAuxLCRAPayerSociete.SelectedIndex = intSelectionReleveReponseAuxLCRAPayerSocieteCourant
                Else
                    cboselectionReleveReponseAuxLCRAPayerSociete.SelectedIndex = 0
                End If
            Else
                If cboselectionReleveReponseAuxLCRAPayerSociete.Items.Count > 0 Then
                    cboselectionReleveReponseAuxLCRAPayerSociete.SelectedIndex = 0
                End If
            End If
        End If

        ' From here, gintSocieteSelectionne is treated as a SOC_CODE, and the view is re-sorted on
        ' that column so Find can locate it. Example: if it holds 12 and a row with code 12
        ' exists, that company is selected; if not, the selection made above stays.
        dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Sort = "SOC_CODE ASC"
        Dim intNbItem As Integer = dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Find(gintSocieteSelectionne)

        If intNbItem <> -1 Then
            cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue = dvSelectionReleveReponseAuxLCRAPayerSocieteAfficher.Item(intNbItem)("SOC_CODE")

            ' The shared value briefly holds the list index, only so that index can be set on the
            ' combo again; the next lines overwrite it.
            gintSocieteSelectionne = cboselectionReleveReponseAuxLCRAPayerSociete.SelectedIndex

            If gintSocieteSelectionne <> -1 Then
                cboselectionReleveReponseAuxLCRAPayerSociete.SelectedIndex = gintSocieteSelectionne
            End If
        End If

        ' Whatever path was taken, the shared value ends up holding the selected company's code,
        ' which the next call searches for. When the placeholder row is selected, it holds -1.
        gintSocieteSelectionne = cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue

    End Sub

    ''' <summary>
    ''' Rebuilds the bank-account combo for the company chosen in the company combo, so it must run
    ''' after that combo has been refreshed. It then resolves the remembered account, records its
    ''' bank and calls MAJRIBREL_REPONSE_AUX_LCR.
    ''' </summary>
    Private Sub MAJcboselectionReleveReponseAuxLCRAPayerCompteBancaire(Optional ByVal blnDropDownCombo As Boolean = False, Optional ByVal blnForcerRafraichissementPanel As Boolean = False)
        Dim dtSelectionReleveReponseAuxLCRAPayerCompteBancaire As New DataTable
        Dim dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher As New DataTable
        Dim dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher As DataView
        Dim adcSelectionReleveReponseAuxLCRAPayerCompteBancaire As DataColumn
        Dim intSelectionReleveReponseAuxLCRAPayerCompteBancaire As Integer
        Dim drSelectionReleveReponseAuxLCRAPayerCompteBancaire As DataRow = Nothing
        Dim drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher As DataRow = Nothing
        Dim blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire As Boolean
        Dim intSelectionReleveReponseAuxLCRAPayerCompteBancaireCourant As Integer

        blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire = False

        adcSelectionReleveReponseAuxLCRAPayerCompteBancaire = New DataColumn
        Dim strSelectionReleveReponseAuxLCRAPayerCompteBancaire As String
        Dim strRechercheListeFiltreCompteBancaire As String = ""
        Dim blnDoSontNull As Boolean = False

        ' Same three-way filter as the company list, written as a leading " AND ..." clause placed
        ' after the company condition. An empty id list ends in "()" and stops the method below.
        If ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked = True Then
            strRechercheListeFiltreCompteBancaire = " AND Domiciliation_Societe.DOS_CODE IN (" & Reponse_aux_LCR.GetListeCompteWithLcrAPayer(gblnRestreindreSociete, ceselectionReleveReponseAuxLCRAPayerAfficherHistorique.Checked) & ")"
        ElseIf gblnRestreindreSociete = True Then
            strRechercheListeFiltreCompteBancaire = " AND Domiciliation_Societe.DOS_CODE IN (" & gstrListeComptes & ")"
        End If

        blnDoSontNull = strRechercheListeFiltreCompteBancaire.EndsWith("()")

        ' The method also stops when no company is selected, for instance after the company combo
        ' was unbound. In both cases the account combo is unbound and the RIB loader is not
        ' called, so the RIB text boxes keep their previous contents.
        If blnDoSontNull = True OrElse cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue Is Nothing Then
            cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DataSource = Nothing
            Exit Sub
        End If

        ' The company code goes through CDbl and is concatenated as a number, matching the Double
        ' type of SOC_CODE in the company display table.
        strSelectionReleveReponseAuxLCRAPayerCompteBancaire = "SELECT Domiciliation_Societe.DOS_INTITULE, Domiciliation_Societe.DOS_CODE, Domiciliation_Societe.DOS_AGENCE, Domiciliation_Societe.DOS_BANQUE FROM domiciliation_societe, no_emetteur WHERE no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' AND Domiciliation_Societe.SOC_CODE=" & CDbl(cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue) & strRechercheListeFiltreCompteBancaire & " ORDER BY DOS_INTITULE;"
        dtSelectionReleveReponseAuxLCRAPayerCompteBancaire = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectionReleveReponseAuxLCRAPayerCompteBancaire, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

        ' Display columns: DOS_INTITULE (String, index 0), DOS_CODE (Double, index 1) and
        ' DOS_BANQUE (String, index 2). DOS_AGENCE is read by the query but not copied.
        For intSelectionReleveReponseAuxLCRAPayerCompteBancaire = 0 To 2
            adcSelectionReleveReponseAuxLCRAPayerCompteBancaire = New DataColumn
            Select Case intSelectionReleveReponseAuxLCRAPayerCompteBancaire
                Case 0
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.DataType = System.Type.GetType("System.String")
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.ColumnName = "DOS_INTITULE"
                Case 1
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.DataType = System.Type.GetType("System.Double")
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.ColumnName = "DOS_CODE"
                Case 2
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.DataType = System.Type.GetType("System.String")
                    adcSelectionReleveReponseAuxLCRAPayerCompteBancaire.ColumnName = "DOS_BANQUE"
            End Select
            dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Columns.Add(adcSelectionReleveReponseAuxLCRAPayerCompteBancaire)
        Next

        For Each drSelectionReleveReponseAuxLCRAPayerCompteBancaire In dtSelectionReleveReponseAuxLCRAPayerCompteBancaire.Rows
            drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher = dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.NewRow
            drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher("DOS_INTITULE") = drSelectionReleveReponseAuxLCRAPayerCompteBancaire("DOS_INTITULE")
            drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher("DOS_CODE") = drSelectionReleveReponseAuxLCRAPayerCompteBancaire("DOS_CODE")
            drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher("DOS_BANQUE") = drSelectionReleveReponseAuxLCRAPayerCompteBancaire("DOS_BANQUE")
            dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Rows.Add(drSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher)
        Next

        ' Placeholder for an empty result: "Aucun compte." with code -1. The -1 put into the
        ' string column DOS_BANQUE is stored as text, and the layout item's Tag is emptied.
        If dtSelectionReleveReponseAuxLCRAPayerCompteBancaire.Rows.Count = 0 Then
            drSelectionReleveReponseAuxLCRAPayerCompteBancaire = dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.NewRow
            drSelectionReleveReponseAuxLCRAPayerCompteBancaire(0) = "Aucun compte."
            drSelectionReleveReponseAuxLCRAPayerCompteBancaire(1) = -1
            drSelectionReleveReponseAuxLCRAPayerCompteBancaire(2) = -1
            dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Rows.InsertAt(drSelectionReleveReponseAuxLCRAPayerCompteBancaire, 0)
            lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Tag = ""
        End If

        dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher = New DataView(dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher)
        ' Unlike the company list, this view is sorted on the code. Both the change check on index
        ' 1 and the lookup of the current SelectedValue therefore search by DOS_CODE.
        dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Sort = "DOS_CODE ASC"

        If blnForcerRafraichissementPanel = False Then
            ' Example: the combo shows accounts 10 and 20, and the new query returns 10 and 30.
            ' Find(20) fails, so the combo is rebound.
            If cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Items.Count > 0 And cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Items.Count = dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Table.Rows.Count Then
                For Each dv As DataRowView In cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Items
                    If dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Find(dv(1)) = -1 Then
                        blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire = True
                        Exit For
                    End If
                Next
            Else
                blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire = True
            End If
        Else
            blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire = True
        End If

        If blnMAJListeSelectionReleveReponseAuxLCRAPayerCompteBancaire = True Then
            If blnForcerRafraichissementPanel = True Then
                intSelectionReleveReponseAuxLCRAPayerCompteBancaireCourant = 0
            Else
                intSelectionReleveReponseAuxLCRAPayerCompteBancaireCourant = dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Find(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue)
            End If

            ' Configuration
            cboselectionReleveReponseAuxLCRAPayerCompteBancaire.ValueMember = "DOS_CODE"
            cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DisplayMember = "DOS_INTITULE"
            cboselectionReleveReponseAuxLCRAPayerCompteBancaire.DataSource = dtSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher

            If blnDropDownCombo = True And cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Items.Count > 0 Then
                If intSelectionReleveReponseAuxLCRAPayerCompteBancaireCourant <> -1 And blnForcerRafraichissementPanel = False Then
                    cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedIndex = intSelectionReleveReponseAuxLCRAPayerCompteBancaireCourant
                Else
                    cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedIndex = 0
                End If
            Else
                If cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Items.Count > 0 Then
                    cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedIndex = 0
                End If
            End If

        End If

        ' A remembered account of 0 means no account has been chosen yet, so the current combo
        ' value is adopted. CInt converts the Double code and rounds a fractional value.
        If intCompteSelectionReleve = 0 Then
            intCompteSelectionReleve = CInt(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue)
        End If

        dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Sort = "DOS_CODE ASC"
        ' Looks up the remembered account in the code-sorted view. The line above re-applies the
        ' same sort, so the view order does not change.
        Dim intNbItem As Integer = dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Find(intCompteSelectionReleve)

        ' When the remembered code exists, it is selected and strBanqueReleve takes that row's
        ' DOS_BANQUE. Otherwise the selection from the binding stays and strBanqueReleve keeps its
        ' earlier value. Example: a remembered 45 that is present selects account 45 and reads its
        ' bank.
        If intNbItem <> -1 Then
            cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue = dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Item(intNbItem)("DOS_CODE")

            Dim intIndexCourant As Integer = cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedIndex

            If intIndexCourant <> -1 Then
                cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedIndex = intIndexCourant
                strBanqueReleve = dvSelectionReleveReponseAuxLCRAPayerCompteBancaireAfficher.Item(intNbItem)("DOS_BANQUE")
            End If
        End If

        ' The remembered account is then replaced by what the combo actually selects, or by -1
        ' when the selected value is DBNull, so the next refresh restores this account.
        If IsDBNull(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue) = False Then
            intCompteSelectionReleve = CInt(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue)
        Else
            intCompteSelectionReleve = -1
        End If

        ' Runs last because it reads both combos' selected values and the account's displayed
        ' text.
        MAJRIBREL_REPONSE_AUX_LCR()

    End Sub

    ''' <summary>
    ''' Loads the RIB of the selected account into the four text boxes and stores its currency and
    ''' decimal count. Both combos must hold a selection, since both SelectedValue values go through
    ''' CDbl.
    ''' </summary>
    Private Sub MAJRIBREL_REPONSE_AUX_LCR()
        Dim dtSelectionReleveReponseAuxLCRAPayerRib As New DataTable
        Dim drSelectionReleveReponseAuxLCRAPayerRib As DataRow = Nothing
        Dim strSelectionReleveReponseAuxLCRAPayerRib As String
        strSelectionReleveReponseAuxLCRAPayerRib = "SELECT DOMICILIATION_SOCIETE.DOS_CB, DOMICILIATION_SOCIETE.DOS_CG, DOMICILIATION_SOCIETE.DOS_COMPTE, DOMICILIATION_SOCIETE.DOS_CLERIB, DOMICILIATION_SOCIETE.DOS_DEVISE, DOMICILIATION_SOCIETE.DOS_NBDECIMALE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE = " & CDbl(cboselectionReleveReponseAuxLCRAPayerSociete.SelectedValue).ToString
        ' The account is matched on its code and on its displayed label. Single quotes in the
        ' label are doubled so it stays a valid SQL literal: L'Agence becomes 'L''Agence'. The
        ' "Aucun compte." placeholder with code -1 finds no row.
        strSelectionReleveReponseAuxLCRAPayerRib = strSelectionReleveReponseAuxLCRAPayerRib + " AND DOMICILIATION_SOCIETE.DOS_CODE=" + CDbl(cboselectionReleveReponseAuxLCRAPayerCompteBancaire.SelectedValue).ToString + " AND DOMICILIATION_SOCIETE.DOS_INTITULE='" + cboselectionReleveReponseAuxLCRAPayerCompteBancaire.Text.Replace("'", "''") + "' ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"
        dtSelectionReleveReponseAuxLCRAPayerRib = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectionReleveReponseAuxLCRAPayerRib, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

        ' When no row matches, the RIB fields are cleared; the tags and the account label keep the
        ' values from the previous account.
        If dtSelectionReleveReponseAuxLCRAPayerRib.Rows.Count <> 0 Then
            ' Each matching row overwrites the fields, so when several rows match, the last one
            ' wins.
            For Each drSelectionReleveReponseAuxLCRAPayerRib In dtSelectionReleveReponseAuxLCRAPayerRib.Rows
                teselectionReleveReponseAuxLCRAPayerCodeBanque.Text = drSelectionReleveReponseAuxLCRAPayerRib("DOS_CB")
                teselectionReleveReponseAuxLCRAPayerCodeAgence.Text = drSelectionReleveReponseAuxLCRAPayerRib("DOS_CG")
                teselectionReleveReponseAuxLCRAPayerNumCompte.Text = drSelectionReleveReponseAuxLCRAPayerRib("DOS_COMPTE")
                teselectionReleveReponseAuxLCRAPayerCleRib.Text = drSelectionReleveReponseAuxLCRAPayerRib("DOS_CLERIB")
                ' The currency goes to the RIB layout item's Tag and into the account label: a
                ' DOS_DEVISE of EUR gives the translated "Compte bancaire (" followed by "EUR) :".
                ' The company combo's Tag receives DOS_NBDECIMALE.
                lciselectionReleveReponseAuxLCRAPayerRib.Tag = drSelectionReleveReponseAuxLCRAPayerRib("DOS_DEVISE")
                lciselectionReleveReponseAuxLCRAPayerCompteBancaire.Text = TurboDLL.General.Traduire("Compte bancaire (") & CStr(drSelectionReleveReponseAuxLCRAPayerRib("DOS_DEVISE")) & ") :"
                cboselectionReleveReponseAuxLCRAPayerSociete.Tag = drSelectionReleveReponseAuxLCRAPayerRib("DOS_NBDECIMALE")
            Next
        Else
            teselectionReleveReponseAuxLCRAPayerCodeBanque.Text = String.Empty
            teselectionReleveReponseAuxLCRAPayerCodeAgence.Text = String.Empty
            teselectionReleveReponseAuxLCRAPayerNumCompte.Text = String.Empty
            teselectionReleveReponseAuxLCRAPayerCleRib.Text = String.Empty
        End If
    End Sub

#End Region

End Module
