' Keeps an in-memory copy of the amounts typed into the grouped-payment grids so they are not lost
' when the user switches group and comes back. DatagridBackuperMontantsGroupes copies the whole
' DataTable behind the current group grid into a shared dictionary. It files the copy under a key
' built from the module type, the selected company, the group name and, for direct debits, the ICS
' value. DatagridRestaurerMontantsGroupes rebuilds that key from the current selection after a
' reload. It then writes the saved amount, reference and remittance fields back onto rows with the
' same destination code and IBAN.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules
Imports TurboDLL

Partial Module DataGrid1
    'Dictionnaire des lignes groupées en sauvegarde (toutes les lignes)

    'Variables contenant les derniers noms de groupe recherchés

    ''' <summary>
    ''' Effectue une sauvegarde des montants des lignes et destinataires groupés
    ''' </summary>
    ''' <remarks>
    ''' Les lignes sont sauvegardées par type de module, société et intitulé de groupe.
    ''' </remarks>
    Public Sub DatagridBackuperMontantsGroupes()
        ' Every failure, such as a missing column or a selector with no value, is logged at
        ' severity 2 and swallowed, so the caller never sees an exception.
        Try

            'Si l'option de sauvegarde des montants au changement de groupe n'est pas activée => on quitte
            Dim blnSauvegarderMontants As Boolean = CBool(General.GBPEuroIni.LireINI("GENERAL", "SauvegarderMontants", "False"))
            ' The setting is read from the INI file on each call and defaults to "False", so the
            ' feature stays off unless it is configured.
            If Not blnSauvegarderMontants Then
                Exit Sub
            End If

            Dim objDataTableSource As DataTable = Nothing
            Dim intIndexRow As Integer
            Dim strKeyTableauMontant As String = String.Empty

            ' One-shot blocking flag: a single skipped backup consumes it. Because this test comes
            ' after the INI check, the flag stays set while the option is disabled.
            If Recherche.gblnPreventSauvegardeMontantsGroupes = True Then
                'S'il faut empêcher la sauvegarde des montants => on remet la variable de blocage à False et on quitte
                Recherche.gblnPreventSauvegardeMontantsGroupes = False
                Exit Sub
            End If

            ' Each module case picks its grid and the group name, and builds the key; a node that
            ' matches no case leaves the source table Nothing, so the method exits below.
            Select Case General.gstrNoeudSelectionne
                Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                    Dim objDataView As DataView = Nothing
                    ' The grid control may not exist yet if its screen was never built; without a
                    ' grid there is nothing to save.
                    If gcFrame2SCTGroupes Is Nothing Then Exit Sub
                    objDataView = TryCast(gcFrame2SCTGroupes.DataSource, DataView)
                    If objDataView IsNot Nothing Then objDataTableSource = objDataView.Table

                    ' The last searched group name comes first, so the amounts are filed under the
                    ' group being left rather than the one just picked in the combo. The combo
                    ' text is used only when no search has stored a name.
                    Dim str_Intitule_Groupe As String = gstrDataGridLastIntituleGroupe_SCT

                    If TurboDLL.General.IsEmpty(str_Intitule_Groupe, True) Then str_Intitule_Groupe = Recherche.cboselectionEuroVirEuroVirGroupesGroupe.Text
                    ' The key joins type, company number and group name, with "|" after the number, e.g.
                    ' "SCT" & 3 & "|" & "Rent" gives "SCT3|Rent". Restore must build the same string or
                    ' nothing is put back.
                    strKeyTableauMontant = "SCT" & General.gintSocieteSelectionne & "|" & str_Intitule_Groupe
                Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                    Dim objDataView As DataView = Nothing
                    If gcFrame2SDDGroupes Is Nothing Then Exit Sub
                    objDataView = TryCast(gcFrame2SDDGroupes.DataSource, DataView)
                    If objDataView IsNot Nothing Then objDataTableSource = objDataView.Table

                    Dim str_Intitule_Groupe As String = gstrDataGridLastIntituleGroupe_SDD

                    If TurboDLL.General.IsEmpty(str_Intitule_Groupe, True) Then str_Intitule_Groupe = Recherche.cboselectionEuroPrelEuroPrelGroupesGroupe.Text
                    ' Direct-debit keys also append the ICS value with no separator, e.g. "SDD" &
                    ' 3 & "|" & "Rent" & "ABC" gives "SDD3|RentABC", so the same group under two
                    ' ICS values is saved twice.
                    strKeyTableauMontant = "SDD" & General.gintSocieteSelectionne & "|" & str_Intitule_Groupe & Recherche.lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString()
                Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                    Dim objDataView As DataView = Nothing
                    If gcFrame2SDD_B2BGroupes Is Nothing Then Exit Sub
                    objDataView = TryCast(gcFrame2SDD_B2BGroupes.DataSource, DataView)
                    If objDataView IsNot Nothing Then objDataTableSource = objDataView.Table

                    Dim str_Intitule_Groupe As String = gstrDataGridLastIntituleGroupe_B2B

                    If TurboDLL.General.IsEmpty(str_Intitule_Groupe, True) Then str_Intitule_Groupe = Recherche.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text
                    ' Same key layout as SDD but with the "B2B" prefix and the B2B selectors, so
                    ' B2B and core direct-debit groups with equal names never share an entry.
                    strKeyTableauMontant = "B2B" & General.gintSocieteSelectionne & "|" & str_Intitule_Groupe & Recherche.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString()
                Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                    Dim objDataView As DataView = Nothing
                    If gcFrame2SMRGroupes Is Nothing Then Exit Sub
                    objDataView = TryCast(gcFrame2SMRGroupes.DataSource, DataView)
                    If objDataView IsNot Nothing Then objDataTableSource = objDataView.Table

                    Dim str_Intitule_Groupe As String = gstrDataGridLastIntituleGroupe_SMR
                    ' SEPAmail groups use the same layout as SCT, with no ICS part.
                    If TurboDLL.General.IsEmpty(str_Intitule_Groupe, True) Then str_Intitule_Groupe = Recherche.cboselectionSMRDREGroupesSelectionnezUnGroupe.Text
                    strKeyTableauMontant = "SMR" & General.gintSocieteSelectionne & "|" & str_Intitule_Groupe
            End Select

            'S'il n'y a pas de datatable d'origine ou qu'il ne contient aucune ligne => on quitte
            If objDataTableSource Is Nothing OrElse objDataTableSource.Rows.Count = 0 Then Exit Sub

            intIndexRow = -1

            'Création du dictionnaire de sauvegarde s'il n'existe pas encore
            If DataGridDictionaryDatatablesMontantBackup Is Nothing Then
                ' The dictionary is created lazily on the first real backup and then lives for the
                ' rest of the session.
                DataGridDictionaryDatatablesMontantBackup = New Dictionary(Of String, DataTable)
            End If

            'Ajout ou mise à jour des lignes dans le dictionnaire de sauvegarde
            If DataGridDictionaryDatatablesMontantBackup.ContainsKey(strKeyTableauMontant) Then
                ' Copy duplicates both schema and rows. Later edits in the grid therefore cannot
                ' change the saved snapshot, and a second backup under the same key replaces the
                ' earlier one.
                DataGridDictionaryDatatablesMontantBackup(strKeyTableauMontant) = objDataTableSource.Copy
            Else
                DataGridDictionaryDatatablesMontantBackup.Add(strKeyTableauMontant, objDataTableSource.Copy)
            End If
        Catch ex As Exception
            ' The message and stack trace are joined with no separator.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la sauvegarde des montants groupés dans la datagrid : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Effectue une restauration des montants des lignes et destinataires groupés sur la datagrid s'ils sont présent en mémoire
    ''' </summary>
    ''' <param name="dataTableBDD">Datatable du dataview (soit à partir de la BDD par le bouton de recherche, soit avec les montants virés en cours)</param>
    ''' <remarks>
    ''' <para>Les montants sont restaurés par couple IBAN Dest & Code Dest / IBAN Bic Cred & Code Benef.</para>
    ''' </remarks>
    Public Sub DatagridRestaurerMontantsGroupes(ByRef dataTableBDD As DataTable)
        ' As with the backup, any exception is logged and the table keeps whatever rows were
        ' already updated before the failure.
        Try

            ' No snapshot yet means nothing to restore; this also covers the case where the backup
            ' option was never enabled.
            If DataGridDictionaryDatatablesMontantBackup Is Nothing OrElse DataGridDictionaryDatatablesMontantBackup.Count = 0 Then Exit Sub
            If dataTableBDD Is Nothing OrElse dataTableBDD.Rows.Count = 0 Then Exit Sub

            Dim strKeyTableau As String = String.Empty

            ' The key is rebuilt from the combo and ICS selector only, with no last-group
            ' fallback. It therefore matches a snapshot only when those controls now show the
            ' group under which the backup filed it.
            Select Case General.gstrNoeudSelectionne
                Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                    strKeyTableau = "SCT" & General.gintSocieteSelectionne & "|" & Recherche.cboselectionEuroVirEuroVirGroupesGroupe.Text
                Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                    strKeyTableau = "SDD" & General.gintSocieteSelectionne & "|" & Recherche.cboselectionEuroPrelEuroPrelGroupesGroupe.Text & Recherche.lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString()
                Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                    strKeyTableau = "B2B" & General.gintSocieteSelectionne & "|" & Recherche.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text & Recherche.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString()
                Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                    strKeyTableau = "SMR" & General.gintSocieteSelectionne & "|" & Recherche.cboselectionSMRDREGroupesSelectionnezUnGroupe.Text
            End Select

            ' A group visited for the first time has no snapshot and keeps the values that came
            ' with dataTableBDD.
            If Not DataGridDictionaryDatatablesMontantBackup.ContainsKey(strKeyTableau) Then Exit Sub

            Dim dataTableBackup As DataTable = DataGridDictionaryDatatablesMontantBackup(strKeyTableau)
            Dim intIndexRow As Integer

            ' Rows are matched by content, not by position, because the reloaded table may hold
            ' rows in another order, or rows that were added or removed since the backup.
            For Each row As DataRow In dataTableBackup.Rows

                ' The node is re-tested per row because each module names its columns differently.
                ' The snapshot uses the grid's CT_/DD_/DRE_ columns while dataTableBDD uses
                ' BENEF_/DEST_ columns.
                Select Case General.gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES

                        ' Single quotes are doubled so that a code or IBAN containing an
                        ' apostrophe stays a valid DataTable.Select literal. For example, O'Brien
                        ' becomes 'O''Brien'.
                        Dim strFilter As String = "BENEF_CODE = '" & row("BENEF_CODE").ToString().Replace("'", "''") & "' AND DOB_IBAN = '" & row("CT_IBAN").ToString().Replace("'", "''") & "'"
                        Dim tabSelectedRows As DataRow() = dataTableBDD.Select(strFilter)

                        ' A snapshot row with no matching code and IBAN pair in the new table is
                        ' silently skipped.
                        If tabSelectedRows IsNot Nothing AndAlso tabSelectedRows.Length > 0 Then
                            ' Only the first match is updated; if several rows share the same code
                            ' and IBAN, the others keep their loaded values.
                            intIndexRow = dataTableBDD.Rows.IndexOf(tabSelectedRows(0))
                            ' Amount, reference and remittance information are written straight
                            ' into the passed table, so the caller's DataTable carries the
                            ' restored values.
                            dataTableBDD.Rows(intIndexRow).Item("BENEF_MONTANT") = row("CT_MONTANT")
                            dataTableBDD.Rows(intIndexRow).Item("BENEF_REF_ID") = row("CT_REF_ID")
                            dataTableBDD.Rows(intIndexRow).Item("BENEF_RI") = row("CT_RI")
                        End If

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES

                        ' Direct-debit match: DEST_CODE on both sides, with the snapshot's DD_IBAN
                        ' compared against DOD_IBAN.
                        Dim strFilter As String = "DEST_CODE = '" & row("DEST_CODE").ToString().Replace("'", "''") & "' AND DOD_IBAN = '" & row("DD_IBAN").ToString().Replace("'", "''") & "'"
                        Dim tabSelectedRows As DataRow() = dataTableBDD.Select(strFilter)

                        If tabSelectedRows IsNot Nothing AndAlso tabSelectedRows.Length > 0 Then
                            intIndexRow = dataTableBDD.Rows.IndexOf(tabSelectedRows(0))
                            dataTableBDD.Rows(intIndexRow).Item("DEST_MONTANT") = row("DD_MONTANT")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_REF_ID") = row("DD_REF_ID")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_RI") = row("DD_RI")
                        End If
                    ' B2B snapshots have the same DD_ column layout as core direct debit, so the
                    ' matching and copying are identical.
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES

                        Dim strFilter As String = "DEST_CODE = '" & row("DEST_CODE").ToString().Replace("'", "''") & "' AND DOD_IBAN = '" & row("DD_IBAN").ToString().Replace("'", "''") & "'"
                        Dim tabSelectedRows As DataRow() = dataTableBDD.Select(strFilter)

                        If tabSelectedRows IsNot Nothing AndAlso tabSelectedRows.Length > 0 Then
                            intIndexRow = dataTableBDD.Rows.IndexOf(tabSelectedRows(0))
                            dataTableBDD.Rows(intIndexRow).Item("DEST_MONTANT") = row("DD_MONTANT")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_REF_ID") = row("DD_REF_ID")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_RI") = row("DD_RI")
                        End If

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES

                        ' SEPAmail snapshots carry DRE_ columns; its IBAN is matched against
                        ' DOD_IBAN like the direct-debit cases.
                        Dim strFilter As String = "DEST_CODE = '" & row("DEST_CODE").ToString().Replace("'", "''") & "' AND DOD_IBAN = '" & row("DRE_IBAN").ToString().Replace("'", "''") & "'"
                        Dim tabSelectedRows As DataRow() = dataTableBDD.Select(strFilter)

                        If tabSelectedRows IsNot Nothing AndAlso tabSelectedRows.Length > 0 Then
                            intIndexRow = dataTableBDD.Rows.IndexOf(tabSelectedRows(0))
                            dataTableBDD.Rows(intIndexRow).Item("DEST_MONTANT") = row("DRE_MONTANT")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_REF_ID") = row("DRE_REF_ID")
                            dataTableBDD.Rows(intIndexRow).Item("DEST_RI") = row("DRE_RI")
                        End If
                End Select
            Next
        Catch ex As Exception
            ' The log text mirrors the backup's error message, naming restoration instead of
            ' saving.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la restauration des montants groupés dans la datagrid : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

End Module
