' Fills the detail panel for the row selected in one of several views: bank statement entries, LCR
' replies and transmission servers; the other views just call DetailRemplirRafraichirDatagrid.
' MAJDetailREL_ECRITURES reads the selected grid row and writes its first column into the shared
' gintIdElementSelectionne. MAJDetailREL_REPONSE_AUX_LCR and MAJDetailTRANS_SERVEUR do not set
' that id; they read it to build their SQL, so it must already hold the selected element's id when
' they run. All lookups go through BaseDeDonnees.RecupererDonneesBase, against the database chosen
' for each view.
Imports TurboDLL

Partial Module Details

    ''' <summary>
    ''' Shows the selected statement entry in the Frame3 labels, or clears all nine labels when
    ''' nothing is selected. The ECR_05 and ECR_COMMENTAIRE flags drive most branches. When either
    ''' flag is true, the amount, piece number, reference and exoneration labels are not written, so
    ''' they keep their current text.
    ''' </summary>
    Public Sub MAJDetailREL_ECRITURES()
        Dim TableScriptSelect As DataTable
        Dim DecimalesAUtiliser As Integer
        Dim RowSelectionne As DataRow
        Dim TableauInterro() As Object
        Dim strScriptSelect As String

        ' The search element array can carry the number of decimals for amounts at index 18.
        TableauInterro = Recherche.RechercheRecupererElementRecherche()
        ' Default of 2 decimals. It stays in force when the array is Nothing, has fewer than 19
        ' items, or item 18 is DBNull, Nothing or not numeric.
        DecimalesAUtiliser = 2
        strScriptSelect = "" : TableScriptSelect = Nothing

        ' Nothing when the entries grid has no selected row, which leads to the label-clearing
        ' branch below.
        RowSelectionne = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveEcritures)

        If TableauInterro IsNot Nothing Then
            ' Length 19 or more guarantees index 18 exists. For example, item 18 = "3" gives
            ' amounts with 3 decimals.
            If TableauInterro.Length >= 19 Then
                If TableauInterro(18) IsNot DBNull.Value Then
                    If TableauInterro(18) IsNot Nothing Then
                        If IsNumeric(TableauInterro(18)) Then
                            DecimalesAUtiliser = CInt(TableauInterro(18))
                        End If
                    End If
                End If
            End If
        End If

        If RowSelectionne Is Nothing Then
            lblFrame3ReleveEcrituresDetailDateOperation.Text = ""
            lblFrame3ReleveEcrituresDetailMontant.Text = ""
            lblFrame3ReleveEcrituresDetailDateValeur.Text = ""
            lblFrame3ReleveEcrituresDetailCodeInterbancaire.Text = ""
            lblFrame3ReleveEcrituresDetailNumPiece.Text = ""
            lblFrame3ReleveEcrituresDetailReference.Text = ""
            lblFrame3ReleveEcrituresDetailLibelle.Text = ""
            lblFrame3ReleveEcrituresDiversExoneration.Text = ""
            lblFrame3ReleveEcrituresDiversMotifRejet.Text = ""
        Else
            ' The first column of the selected row becomes the shared selected-element id that
            ' other detail routines use in their queries.
            gintIdElementSelectionne = RowSelectionne(0)

            ' The operation date and amount are shown only when ECR_MONTANT_TRANSMIS is numeric
            ' and neither flag is set. Otherwise only the date is written, with the N.C fallback.
            If RowSelectionne.Item("ECR_MONTANT_TRANSMIS") IsNot DBNull.Value AndAlso (IsNumeric(RowSelectionne.Item("ECR_MONTANT_TRANSMIS")) = True) AndAlso (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) AndAlso (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) Then
                ' When the operation date is DBNull, a run of spaces is shown instead of an empty
                ' string.
                lblFrame3ReleveEcrituresDetailDateOperation.Text = IIf(RowSelectionne.Item("ECR_DATEOPE") IsNot DBNull.Value, Format(RowSelectionne.Item("ECR_DATEOPE"), "dd/MM/yyyy"), "          ").ToString

                ' The sign of ECR_MONTANT_TRANSMIS only picks which column is displayed; zero
                ' counts as credit. For example, -12.5 with 2 decimals shows "-" plus the
                ' formatted ECR_MONTANT_DEBIT, a space and MONNAIE.
                If CDbl(RowSelectionne.Item("ECR_MONTANT_TRANSMIS")) >= 0 Then
                    lblFrame3ReleveEcrituresDetailMontant.Text = TurboDLL.General.FormaterMontant(CStr(RowSelectionne.Item("ECR_MONTANT_CREDIT")), DecimalesAUtiliser) & " " & CStr(RowSelectionne.Item("MONNAIE"))
                Else
                    lblFrame3ReleveEcrituresDetailMontant.Text = "-" & TurboDLL.General.FormaterMontant(CStr(RowSelectionne.Item("ECR_MONTANT_DEBIT")), DecimalesAUtiliser) & " " & CStr(RowSelectionne.Item("MONNAIE"))
                End If
            Else
                lblFrame3ReleveEcrituresDetailDateOperation.Text = If(RowSelectionne.Item("ECR_DATEOPE") IsNot DBNull.Value, Format(RowSelectionne.Item("ECR_DATEOPE"), "dd/MM/yyyy"), "N.C").ToString
            End If

            ' The value date follows the same flag rule as the amount. When either flag is set, it
            ' shows the translated N.C text.
            If (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) AndAlso (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) Then
                lblFrame3ReleveEcrituresDetailDateValeur.Text = IIf(RowSelectionne.Item("ECR_DATEVAL") IsNot DBNull.Value, Format(RowSelectionne.Item("ECR_DATEVAL"), "dd/MM/yyyy"), "          ").ToString
            Else
                lblFrame3ReleveEcrituresDetailDateValeur.Text = Traduire("N.C")
            End If

            ' The interbank code is written for every selected row, whatever the flags, with
            ' spaces as the DBNull fallback.
            lblFrame3ReleveEcrituresDetailCodeInterbancaire.Text = IIf(RowSelectionne.Item("ECR_CODEOPE") IsNot DBNull.Value, RowSelectionne.Item("ECR_CODEOPE"), "          ").ToString

            If (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) Then
                If (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) Then
                    lblFrame3ReleveEcrituresDetailNumPiece.Text = IIf(RowSelectionne.Item("ECR_NUMPIECE") IsNot DBNull.Value, RowSelectionne.Item("ECR_NUMPIECE"), "").ToString
                End If
            End If

            If (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) Then
                If (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) Then
                    lblFrame3ReleveEcrituresDetailReference.Text = IIf(RowSelectionne.Item("ECR_REF") IsNot DBNull.Value, RowSelectionne.Item("ECR_REF"), "          ").ToString
                End If
            End If

            ' When ECR_05 is DBNull, the label keeps its text. When ECR_05 is false, it shows
            ' ECR_LIBELLE. When true, it shows ECR_COMPL as formatted by
            ' RelevesMiseEnFormeLibelleComplementaire together with ECR_05_CODE.
            If RowSelectionne.Item("ECR_05") IsNot DBNull.Value Then
                lblFrame3ReleveEcrituresDetailLibelle.Text = IIf(Not CBool(RowSelectionne.Item("ECR_05")), IIf(RowSelectionne.Item("ECR_LIBELLE") IsNot DBNull.Value, RowSelectionne.Item("ECR_LIBELLE"), ""), IIf(RowSelectionne.Item("ECR_COMPL") IsNot DBNull.Value, RelevesMiseEnFormeLibelleComplementaire(RowSelectionne.Item("ECR_COMPL"), RowSelectionne.Item("ECR_05_CODE")), "")).ToString
            End If

            If (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) Then
                If (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) Then
                    ' Starts at "non". Only an ECR_EXO of "1" turns it to "oui"; DBNull or any
                    ' value other than "0" or "1" leaves "non".
                    Dim strExoneration As String = "non"

                    If RowSelectionne.Item("ECR_EXO") IsNot DBNull.Value Then
                        Select Case CStr(RowSelectionne.Item("ECR_EXO"))
                            Case "0"
                                strExoneration = "non"
                            Case "1"
                                strExoneration = "oui"
                        End Select
                    End If

                    lblFrame3ReleveEcrituresDiversExoneration.Text = strExoneration
                End If
            End If


            ' The reject reason is looked up only for unflagged entries whose ECR_MOTIF_REJET is
            ' not blank after trimming. Every other case clears the label.
            If (TransformeCBool(RowSelectionne.Item("ECR_05")) = False) AndAlso (TransformeCBool(RowSelectionne.Item("ECR_COMMENTAIRE")) = False) AndAlso RowSelectionne.Item("ECR_MOTIF_REJET") IsNot DBNull.Value AndAlso CStr(RowSelectionne.Item("ECR_MOTIF_REJET")).Trim <> "" Then
                ' Single quotes in the code are doubled so the value stays inside the SQL string
                ' literal; for example, O'B becomes O''B.
                strScriptSelect = "SELECT * FROM MOTIF_REJET WHERE ECR_MOTIF_REJET='" & CStr(RowSelectionne.Item("ECR_MOTIF_REJET")).Replace("'", "''") & "';"
                TableScriptSelect = BaseDeDonnees.RecupererDonneesBase(strScriptSelect, BaseDeDonnees.ListeBDD.BPEURO)
                ' A missing table or no matching row gives "code - inconnu", for example "A1 -
                ' inconnu". Otherwise the label shows the code, " - " and ECR_LIBMOTIF from the
                ' first returned row.
                If TableScriptSelect Is Nothing OrElse TableScriptSelect.Rows.Count = 0 Then
                    lblFrame3ReleveEcrituresDiversMotifRejet.Text = IIf(RowSelectionne.Item("ECR_MOTIF_REJET") IsNot DBNull.Value, CStr(RowSelectionne.Item("ECR_MOTIF_REJET")) & " - inconnu", "").ToString
                Else
                    lblFrame3ReleveEcrituresDiversMotifRejet.Text = IIf(RowSelectionne.Item("ECR_MOTIF_REJET") IsNot DBNull.Value, CStr(RowSelectionne.Item("ECR_MOTIF_REJET")) & " - " & CStr(TableScriptSelect.Rows(0).Item("ECR_LIBMOTIF")), "").ToString
                End If
            Else
                lblFrame3ReleveEcrituresDiversMotifRejet.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The detailed treasury table view has no labels of its own; its detail is only the refreshed
    ''' grid.
    ''' </summary>
    Public Sub MAJDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
        DetailRemplirRafraichirDatagrid()
    End Sub

    ''' <summary>
    ''' The complementary information view likewise only refreshes the detail grid.
    ''' </summary>
    Public Sub MAJDetailREL_INFORMATIONS_COMPLEMENTAIRES()
        DetailRemplirRafraichirDatagrid()
    End Sub

    ''' <summary>
    ''' Refreshes the detail grid, then fills the remittance date and the refused and accepted
    ''' counts for the selected LCR reply.
    ''' </summary>
    Public Sub MAJDetailREL_REPONSE_AUX_LCR()
        Dim strScriptSelect As String = ""
        Dim RowSelectionne As DataRow

        RowSelectionne = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveReponsesAuxLcrEnAttente)

        ' Runs before the no-selection exit, so the grid is refreshed even when no row is
        ' selected.
        DetailRemplirRafraichirDatagrid()

        If RowSelectionne Is Nothing Then
            lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Text = ""
            lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Text = ""
            lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Text = ""
            Exit Sub
        End If

        ' Counts the LCR_A_PAYER rows with LCR_MONTANT_REFUS = 0 for the reply whose id is in
        ' gintIdElementSelectionne. That id is read, not set here. The result is stored in the
        ' module-level DataTableGrid.
        strScriptSelect = "SELECT Count(LCR_A_PAYER.ID_LCR_A_PAYER) As NB_LCR_ACCEPTES FROM LCR_A_PAYER WHERE LCR_A_PAYER.LCR_MONTANT_REFUS=0 AND LCR_A_PAYER.ID_RELEVE_LCR=" & gintIdElementSelectionne & ";"
        DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strScriptSelect, BaseDeDonnees.ListeBDD.RELEVELCR)

        If RowSelectionne.Item("REL_LCR_DATE_REMISE") IsNot DBNull.Value Then
            ' Shows the remittance date as dd/MM/yyyy, or the translated N.C text when it is
            ' DBNull.
            lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Text = Format(RowSelectionne.Item("REL_LCR_DATE_REMISE"), "dd/MM/yyyy")
        Else
            lblFrame3ReleveReponsesAuxLcrRemiseCreeeLe.Text = Traduire("N.C")
        End If

        ' The refused count comes from REL_LCR_NB_ECRITURES on the selected row. The accepted
        ' count comes from the single row that the COUNT query returns.
        lblFrame3ReleveReponsesAuxLcrNombreEffetRefuse.Text = CInt(RowSelectionne.Item("REL_LCR_NB_ECRITURES")).ToString
        lblFrame3ReleveReponsesAuxLcrNombreEffetAccepte.Text = CInt(DataTableGrid.Rows(0).Item("NB_LCR_ACCEPTES")).ToString
    End Sub

    ''' <summary>
    ''' The outbox view only refreshes the detail grid.
    ''' </summary>
    Public Sub MAJDetailTRANS_BOITE_DENVOI()
        DetailRemplirRafraichirDatagrid()
    End Sub


    ''' <summary>
    ''' Shows the server whose id is in gintIdElementSelectionne on the Frame3 page that matches its
    ''' TYPE_SERVEUR.
    ''' </summary>
    Public Sub MAJDetailTRANS_SERVEUR()
        Dim strScriptSelect As String
        Dim rowGrid As DataRow
        Dim tableEBICS As New DataTable

        ' SERVEUR is left-joined with the ETEBAC, EBICS, FTP and EBICS profile tables. The result
        ' can have one row per EBICS profile, all with the same server columns. Header fields are
        ' read from row 0, and every row is walked for the profile grid.
        strScriptSelect = "SELECT * FROM ((((SERVEUR LEFT JOIN SERV_ETEBAC ON SERV_ETEBAC.ID_SERVEUR=SERVEUR.ID_SERVEUR) LEFT JOIN SERV_EBICS ON SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR) LEFT JOIN SERV_FTP ON SERV_FTP.ID_SERVEUR=SERVEUR.ID_SERVEUR) LEFT JOIN SERV_EBICS_PROFIL ON SERV_EBICS_PROFIL.ID_SERVEUR=SERVEUR.ID_SERVEUR) WHERE SERVEUR.ID_SERVEUR=" & gintIdElementSelectionne & " ORDER BY NOM_SERVEUR;"
        ' The query runs against the database that the transmission module designates.
        tableEBICS = BaseDeDonnees.RecupererDonneesBase(strScriptSelect, AccesModules.ListeModule.ModuleTransmission.BDD())

        ' With no matching server, nothing on the page changes.
        If tableEBICS.Rows.Count <> 0 Then
            ' Only "ETEBAC3", "EBICS" and "FTP" select a page and fill labels. Any other type
            ' leaves the panel as it was.
            Select Case tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR").ToString
                Case "ETEBAC3"
                    knFrame3TransmissionServeurs.SelectedPage = kpFrame3TransmissionServeursETEBAC
                    lblFrame3TransmissionServeursETEBACNom.Text = IIf(tableEBICS.Rows.Item(0).Item("NOM_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("NOM_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursETEBACCodeBanque.Text = IIf(tableEBICS.Rows.Item(0).Item("CODE_BANQUE") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("CODE_BANQUE"), "").ToString
                    lblFrame3TransmissionServeursETEBACType.Text = IIf(tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursETEBACNumTranspac.Text = IIf(tableEBICS.Rows.Item(0).Item("NO_TRANSPAC") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("NO_TRANSPAC"), "").ToString
                    lblFrame3TransmissionServeursETEBACDonneesCompl.Text = IIf(tableEBICS.Rows.Item(0).Item("DATA_COMPL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("DATA_COMPL"), "").ToString
                    lblFrame3TransmissionServeursETEBACAdresseConfirmation.Text = IIf(tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION"), "").ToString
                    lblFrame3TransmissionServeursETEBACIdentifiantClient.Text = IIf(tableEBICS.Rows.Item(0).Item("ID_CLIENT") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ID_CLIENT"), "").ToString
                    lblFrame3TransmissionServeursETEBACIdentifiantPos.Text = IIf(tableEBICS.Rows.Item(0).Item("POS_CLIENT") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("POS_CLIENT"), "").ToString
                    lblFrame3TransmissionServeursETEBACIdentifiantLongueur.Text = IIf(tableEBICS.Rows.Item(0).Item("LONG_CLIENT") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("LONG_CLIENT"), "").ToString
                    lblFrame3TransmissionServeursETEBACMDP.Text = IIf(tableEBICS.Rows.Item(0).Item("ID_PWD") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ID_PWD"), "").ToString
                    ' Unlike its neighbours, POS_PWD is converted directly. DBNull.ToString
                    ' already yields an empty string, so the label reads the same.
                    lblFrame3TransmissionServeursETEBACMDPPos.Text = tableEBICS.Rows.Item(0).Item("POS_PWD").ToString
                    lblFrame3TransmissionServeursETEBACMDPLongueur.Text = IIf(tableEBICS.Rows.Item(0).Item("LONG_PWD") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("LONG_PWD"), "").ToString
                    lblFrame3TransmissionServeursETEBACComplId.Text = IIf(tableEBICS.Rows.Item(0).Item("ID_COMPL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ID_COMPL"), "").ToString
                    lblFrame3TransmissionServeursETEBACComplIdPosition.Text = IIf(tableEBICS.Rows.Item(0).Item("POS_COMPL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("POS_COMPL"), "").ToString
                    lblFrame3TransmissionServeursETEBACComplIdLongueur.Text = IIf(tableEBICS.Rows.Item(0).Item("LONG_COMPL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("LONG_COMPL"), "").ToString

                Case "EBICS"
                    knFrame3TransmissionServeurs.SelectedPage = kpFrame3TransmissionServeursEBICS
                    lblFrame3TransmissionServeursEBICSNom.Text = IIf(tableEBICS.Rows.Item(0).Item("NOM_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("NOM_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursEBICSCodeBanque.Text = IIf(tableEBICS.Rows.Item(0).Item("CODE_BANQUE") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("CODE_BANQUE"), "").ToString
                    lblFrame3TransmissionServeursEBICSType.Text = IIf(tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursEBICSAdresseConfirmation.Text = IIf(tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION"), "").ToString
                    lblFrame3TransmissionServeursEBICSHostID.Text = IIf(tableEBICS.Rows.Item(0).Item("HOSTID") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("HOSTID"), "").ToString
                    lblFrame3TransmissionServeursEBICSPays.Text = IIf(tableEBICS.Rows.Item(0).Item("PAYS") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PAYS"), "").ToString
                    ' The URL is read by its table-qualified column name, because both SERV_EBICS
                    ' and SERV_FTP take part in the join.
                    lblFrame3TransmissionServeursEBICSURL.Text = IIf(tableEBICS.Rows.Item(0).Item("SERV_EBICS.URL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("SERV_EBICS.URL"), "").ToString

                    ' The grid control is bound to the shared DataTableFrame3TRANS_SERVEURS. The
                    ' view's DataSource is then used as a DataView, and its underlying table is
                    ' refilled.
                    gcFrame3TransmissionServeursEBICS.DataSource = gfrmFormDonnees.DataTableFrame3TRANS_SERVEURS

                    ' BeginLoadData and EndLoadData bracket the refill, so notifications, index
                    ' upkeep and constraints are suspended while rows are added. Clear drops the
                    ' previous server's profiles first.
                    TryCast(gvFrame3TransmissionServeursEBICS.DataSource, DataView).Table.BeginLoadData()
                    TryCast(gvFrame3TransmissionServeursEBICS.DataSource, DataView).Table.Clear()
                    ' Each result row becomes one grid row. For example, a server with two EBICS
                    ' profiles yields two rows with their PARTNERID and USERID.
                    For Each rowGrid In tableEBICS.Rows
                        Dim rowEBICS As DataRow
                        rowEBICS = TryCast(gvFrame3TransmissionServeursEBICS.DataSource, DataView).Table.NewRow

                        ' The profile named "_DEFAULT_" is shown as the all-users transport label;
                        ' other names are copied as they are.
                        If rowGrid.Item("NOM_PROFIL_SE").ToString = "_DEFAULT_" Then
                            rowEBICS("NOM_PROFIL_SE") = "Transport (Tous utilisateurs)"
                        Else
                            rowEBICS("NOM_PROFIL_SE") = rowGrid.Item("NOM_PROFIL_SE")
                        End If
                        rowEBICS("PARTNERID") = rowGrid.Item("PARTNERID")
                        rowEBICS("USERID") = rowGrid.Item("USERID")

                        TryCast(gvFrame3TransmissionServeursEBICS.DataSource, DataView).Table.Rows.Add(rowEBICS)
                    Next
                    TryCast(gvFrame3TransmissionServeursEBICS.DataSource, DataView).Table.EndLoadData()


                Case "FTP"
                    knFrame3TransmissionServeurs.SelectedPage = kpFrame3TransmissionServeursFTP
                    lblFrame3TransmissionServeursFTPNom.Text = IIf(tableEBICS.Rows.Item(0).Item("NOM_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("NOM_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursFTPCodeBanque.Text = IIf(tableEBICS.Rows.Item(0).Item("CODE_BANQUE") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("CODE_BANQUE"), "").ToString
                    lblFrame3TransmissionServeursFTPType.Text = IIf(tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("TYPE_SERVEUR"), "").ToString
                    lblFrame3TransmissionServeursFTPAdresseConfirmation.Text = IIf(tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("ADRESSE_CONFIRMATION"), "").ToString
                    lblFrame3TransmissionServeursFTPURL.Text = IIf(tableEBICS.Rows.Item(0).Item("SERV_FTP.URL") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("SERV_FTP.URL"), "").ToString
                    lblFrame3TransmissionServeursFTPPort.Text = IIf(tableEBICS.Rows.Item(0).Item("PORT") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PORT"), "").ToString
                    lblFrame3TransmissionServeursFTPTypeRepresentation.Text = IIf(tableEBICS.Rows.Item(0).Item("REPRESENTATION_TYPE") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("REPRESENTATION_TYPE"), "").ToString
                    lblFrame3TransmissionServeursFTPTransfertPassif.Text = IIf(tableEBICS.Rows.Item(0).Item("TRANSFERT_PASSIF") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("TRANSFERT_PASSIF"), "").ToString
                    lblFrame3TransmissionServeursFTPModeConnexion.Text = IIf(tableEBICS.Rows.Item(0).Item("MODE_CONNEXION") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("MODE_CONNEXION"), "").ToString
                    lblFrame3TransmissionServeursFTPIdentifiantClient.Text = IIf(tableEBICS.Rows.Item(0).Item("LOGIN_FTP") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("LOGIN_FTP"), "").ToString
                    lblFrame3TransmissionServeursFTPMDP.Text = IIf(tableEBICS.Rows.Item(0).Item("MDP_FTP") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("MDP_FTP"), "").ToString
                    ' A missing proxy address shows a translated "no proxy configured" message
                    ' rather than an empty label. The other proxy fields fall back to empty.
                    lblFrame3TransmissionServeursFTPProxyURL.Text = IIf(tableEBICS.Rows.Item(0).Item("PROXY_ADRESSE") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PROXY_ADRESSE"), Traduire("Aucun proxy de configuré.")).ToString
                    lblFrame3TransmissionServeursFTPProxyPort.Text = IIf(tableEBICS.Rows.Item(0).Item("PROXY_PORT") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PROXY_PORT"), "").ToString
                    lblFrame3TransmissionServeursFTPProxyUtilisateur.Text = IIf(tableEBICS.Rows.Item(0).Item("PROXY_LOGIN") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PROXY_LOGIN"), "").ToString
                    lblFrame3TransmissionServeursFTPProxyMDP.Text = IIf(tableEBICS.Rows.Item(0).Item("PROXY_MDP") IsNot DBNull.Value, tableEBICS.Rows.Item(0).Item("PROXY_MDP"), "").ToString
            End Select
        End If
    End Sub

End Module
