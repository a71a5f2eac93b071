' Runs the automatic maintenance of the bank statement module. It deletes statements and entries
' older than the history window, plus forecast entries, and refreshes each bank account's
' first-statement and balance fields. It also deletes old files in the AFB folder, and prints a
' report of the deleted forecast and automatic entries. The steps share DosCodeTransmis and
' lstrRequeteSQLExec, which collect per-account UPDATE statements and run them as one transaction
' after each pass. TableComptesRel is read once before the deletions and reused later to find
' which accounts lost statements. Progress and label texts go to the waiting form through its
' BackgroundWorker.
Imports System.Data.SqlClient
Imports TurboDLL
Partial Module Releves

    Public Sub ReleveMaintenanceAutomatique(ByRef FormAttenteMaintenanceAuto As FormAttenteUtilisateur)
        Dim strRequeteSQL As String = ""
        ' La variable de type StringBuilder permet de concaténer des chaines plus rapidement
        Dim lsbRequeteSQL As New Text.StringBuilder
        Dim strRequeteDeleteSQL As String = ""
        Dim strRequeteDeleteCBSQL As String = ""
        Dim lstrRequeteSQLExec As New List(Of String)
        Dim aucunreleveASuppr As Boolean = False
        Dim TableEcrSupp As New DataTable
        Dim dateJour As Date = Today
        ' Cutoff date for history, today minus gintDureeHistorique days. With a 30-day history,
        ' statements ending 31 days ago are older than the cutoff, while one ending 30 days ago is
        ' not, because every comparison uses a strict <.
        Dim dateReleve As Date = dateJour.AddDays(-TurboDLL.General.gintDureeHistorique)
        Dim rowselect As DataRow = Nothing
        Dim rowSelectRel As DataRow = Nothing
        Dim rowSelectEcr As DataRow = Nothing
        Dim newRowEcr As DataRow
        Dim newColumnEcr As DataColumn
        Dim TableEcr As New DataTable
        Dim TableSoc As New DataTable
        Dim DataViewSoc As DataView = Nothing
        Dim TableRel As New DataTable
        Dim DataViewREl As DataView = Nothing
        Dim TableComptesRel As DataTable = Nothing
        ' -1 means no account seen yet. Rows come ordered by DOS_CODE, so comparing against the
        ' last account handled queues one UPDATE per run of rows for that account instead of one
        ' per row.
        Dim DosCodeTransmis As Integer = -1
        Dim dateReleveAuto As Date
        Dim i As Integer

        ' Turns NULL statement types into 0 before the selection below. In SQL, NULL <> -1 is not
        ' true, so statements with a NULL type would otherwise escape the history purge.
        strRequeteSQL = "UPDATE RELEVE SET REL_TYPE_RELEVE=0 WHERE REL_TYPE_RELEVE IS NULL; "
        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)

        'La suppression automatique des relevés doit également supprimer 
        'les relevés présaisis à la date du jour
        strRequeteSQL = "SELECT * FROM RELEVE WHERE (" &
                                                      "(RELEVE.REL_DATE_FIN<" & TurboDLL.General.FormaterDate(dateReleve) & " AND REL_TYPE_RELEVE <> -1)" &
                                                      " OR " &
                                                      "(RELEVE.REL_DATE_FIN<" & TurboDLL.General.FormaterDate(dateJour) & " AND (REL_TYPE_RELEVE=" & 2 & " OR REL_TYPE_RELEVE=" & 3 & "))" &
                                                 ")" &
                        " ORDER BY DOS_CODE;"

        ' Two kinds of statement are selected: those ending before the history cutoff unless typed
        ' -1, and statements typed 2 or 3 that ended before today. The same conditions are
        ' repeated in the DELETE further down, so the entries removed by REL_NUM belong to exactly
        ' the statements that get deleted.
        TableComptesRel = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)

        ' Attente utilisateur
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        ' One progress step per selected statement. The first three calls pass 2 with the range,
        ' -1 with the label texts, and 1 once per row.
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = TableComptesRel.Rows.Count - 1
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(2, clsDonneesUtilisateurAttenteUtilisateur)
        clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Maintenance Automatique en cours..."
        clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des relevés"

        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

        Dim ArraySupp(0) As String


        i = 0
        If TableEcrSupp IsNot Nothing Then
            For Each rowSelectRel In TableComptesRel.Rows
                FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(1)

                ' Keeps each DELETE statement near 1000 characters. Once that length is reached,
                ' the open IN list is closed and executed, and a new builder is started. Resetting
                ' the flag makes the next row open a fresh "DELETE ... IN (" instead of appending
                ' a comma.
                If lsbRequeteSQL.Length >= 1000 Then
                    aucunreleveASuppr = False
                    lsbRequeteSQL.Append(");")
                    TurboDLL.BaseDeDonnees.ExecuterRequete(lsbRequeteSQL.ToString, AccesModules.ListeModule.ModuleReleve.BDD)
                    lsbRequeteSQL = New Text.StringBuilder
                End If

                ' The flag is True while a DELETE is open in the builder. The first row opens the
                ' IN list, and each later row adds ",REL_NUM".
                If Not aucunreleveASuppr Then
                    lsbRequeteSQL.Append("DELETE FROM ECRITURE WHERE ECRITURE.REL_NUM in (" & rowSelectRel.Item("REL_NUM").ToString)
                    aucunreleveASuppr = True
                Else
                    lsbRequeteSQL.Append("," & rowSelectRel.Item("REL_NUM").ToString)
                End If
            Next
        End If

        ' Runs only if at least one statement was selected. The last open IN list is closed, and
        ' the entries are deleted before the statements they point to.
        If aucunreleveASuppr = True Then 'pour les supression
            lsbRequeteSQL.Append(");")
            strRequeteSQL = "DELETE FROM RELEVE WHERE " &
                                                        "(RELEVE.REL_DATE_FIN<" & TurboDLL.General.FormaterDate(dateReleve) & " AND REL_TYPE_RELEVE <> -1)" &
                                                        " OR " &
                                                        "(RELEVE.REL_DATE_FIN<" & TurboDLL.General.FormaterDate(dateJour) & " AND (REL_TYPE_RELEVE=" & 2 & " OR REL_TYPE_RELEVE=" & 3 & "))" &
                                ";"
            strRequeteDeleteCBSQL = strRequeteSQL
            TurboDLL.BaseDeDonnees.ExecuterRequete(lsbRequeteSQL.ToString, AccesModules.ListeModule.ModuleReleve.BDD)
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteDeleteCBSQL, AccesModules.ListeModule.ModuleReleve.BDD)
        End If

        'Met à jour les relevés présaisis et justaisis
        Dim dateJourTemp As Date = Date.Today
        ' Statements typed -1 are not purged. Instead, those ending before the cutoff have both
        ' dates moved to one day after it. With a 30-day history they land on the day 29 days
        ' back, so they stay inside the window.
        Dim dateReleveTemp As Date = dateJourTemp.AddDays(-TurboDLL.General.gintDureeHistorique + 1)

        strRequeteSQL = "UPDATE RELEVE SET REL_DATE_DEBUT = {0}, REL_DATE_FIN = {1} WHERE REL_DATE_FIN < {2} AND REL_TYPE_RELEVE = {3}"

        strRequeteSQL = String.Format(strRequeteSQL, _
                                                TurboDLL.General.FormaterDate(dateReleveTemp), _
                                                TurboDLL.General.FormaterDate(dateReleveTemp), _
                                                TurboDLL.General.FormaterDate(dateReleve), _
                                                -1)

        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)


        clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des écritures"
        clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = Nothing

        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

        'Création d du "couple" table la societe et de la domiciliation_societe 
        'afin de récupéré le libelle de la societe relié à écriture qui se trouve dans societe et les données domiciliation_societe 
        strRequeteSQL = "SELECT * FROM domiciliation_societe, no_emetteur, societe " & _
                          "WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE" &
                           " AND no_emetteur.APPL_CODE='TRVW';"

        TableSoc = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleSociete.BDD)
        DataViewSoc = New DataView(TableSoc)
        ' Sorting on DOS_CODE lets DataView.Find look up an account by code. Find returns -1 when
        ' no row matches, and the report columns then keep their defaults.
        DataViewSoc.Sort = "domiciliation_societe.DOS_CODE"


        ' Entries with no statement attached (REL_NUM NULL) whose value date is before the cutoff.
        ' They are read first so the forecast ones can be copied to the report before the DELETE
        ' below removes them.
        strRequeteSQL = "SELECT * FROM ECRITURE WHERE ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(dateReleve) & " AND ECRITURE.REL_NUM IS NULL ORDER BY DOS_CODE;"

        TableEcr = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)


        ' Builds the seven report columns of TableEcrSupp. The text columns default to an empty
        ' string; the date and amount columns have no default, so they hold DBNull until they are
        ' filled.
        For i = 0 To 6
            newColumnEcr = New DataColumn
            Select Case i
                Case 0, 1, 2, 5
                    newColumnEcr.DefaultValue = ""
                    newColumnEcr.DataType = System.Type.GetType("System.String")
                    Select Case i
                        Case 0
                            newColumnEcr.Caption = "SOC_NOM"
                            newColumnEcr.ColumnName = "SOC_NOM"
                        Case 1
                            newColumnEcr.Caption = "DOS_INTITULE"
                            newColumnEcr.ColumnName = "DOS_INTITULE"
                        Case 2
                            newColumnEcr.Caption = "ECR_LIBELLE"
                            newColumnEcr.ColumnName = "ECR_LIBELLE"
                        Case 5
                            newColumnEcr.Caption = "DOS_DEVISE"
                            newColumnEcr.ColumnName = "DOS_DEVISE"
                    End Select
                Case 3, 6
                    newColumnEcr.DataType = System.Type.GetType("System.DateTime")
                    Select Case i
                        Case 3
                            newColumnEcr.Caption = "ECR_DATEOPE"
                            newColumnEcr.ColumnName = "ECR_DATEOPE"
                        Case 6
                            newColumnEcr.Caption = "ECR_DATEVAL"
                            newColumnEcr.ColumnName = "ECR_DATEVAL"
                    End Select
                Case 4
                    newColumnEcr.DataType = System.Type.GetType("System.Double")
                    Select Case i
                        Case 4
                            newColumnEcr.Caption = "ECR_MONTANT_TRANSMIS"
                            newColumnEcr.ColumnName = "ECR_MONTANT_TRANSMIS"
                    End Select
            End Select

            TableEcrSupp.Columns.Add(newColumnEcr)
        Next


        'gestion des écritures de prévisionnels
        For Each rowSelectEcr In TableEcr.Rows
            ' Only forecast entries (ECR_PREV = -1) are copied into the report. All rows, forecast
            ' or not, still mark their account for balance regeneration below.
            If IsDBNull(rowSelectEcr.Item("ECR_PREV")) = False AndAlso rowSelectEcr.Item("ECR_PREV").ToString = "-1" Then

                Dim soc_idx As Integer = -1

                newRowEcr = TableEcrSupp.NewRow
                soc_idx = DataViewSoc.Find(rowSelectEcr.Item("DOS_CODE"))

                If Not soc_idx = -1 Then
                    newRowEcr.Item("SOC_NOM") = DataViewSoc(soc_idx).Item("SOC_NOM")
                    newRowEcr.Item("DOS_INTITULE") = DataViewSoc(soc_idx).Item("DOS_INTITULE")
                    newRowEcr.Item("DOS_DEVISE") = DataViewSoc(soc_idx).Item("DOS_DEVISE")
                End If


                newRowEcr.Item("ECR_DATEOPE") = rowSelectEcr.Item("ECR_DATEOPE")
                newRowEcr.Item("ECR_DATEVAL") = rowSelectEcr.Item("ECR_DATEVAL")
                newRowEcr.Item("ECR_LIBELLE") = rowSelectEcr.Item("ECR_LIBELLE")
                newRowEcr.Item("ECR_MONTANT_TRANSMIS") = rowSelectEcr.Item("ECR_MONTANT_TRANSMIS")
                TableEcrSupp.Rows.Add(newRowEcr)
            End If

            ' DirectCast needs DOS_CODE to come back as a boxed Integer. The UPDATE sets
            ' DOS_GEN_SOLDE to -1 once per account whose entries are being deleted.
            If DosCodeTransmis <> DirectCast(rowSelectEcr.Item("DOS_CODE"), Integer) Then
                lstrRequeteSQLExec.Add("UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = -1 WHERE DOS_CODE = " & rowSelectEcr.Item("DOS_CODE").ToString & ";")
                DosCodeTransmis = CType(rowSelectEcr.Item("DOS_CODE"), Integer)
            End If
        Next

        ' Deletes the same set of entries that the SELECT above read, now that they have been
        ' copied into the report.
        strRequeteSQL = "DELETE FROM ECRITURE WHERE ECRITURE.REL_NUM IS NULL AND ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(dateReleve) & ";"
        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)

        'Gestion du paramètre " suppression des méthodes d'écritures automatiques "
        If gblnSuppressionEcritureAuto Then
            ' Forecast entries whose value date and operation date are both before today,
            ' regardless of the history window.
            strRequeteSQL = "SELECT * FROM ECRITURE WHERE ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(dateJour) & " AND ECRITURE.ECR_DATEOPE<" & TurboDLL.General.FormaterDate(dateJour) & " AND ECRITURE.ECR_PREV=-1" & " ORDER BY DOS_CODE;"
            ' et juste pour les écritures de méthodes automatiques
            TableEcr = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)

            For Each rowSelectEcr In TableEcr.Rows
                'uniquement pour les méthodes d'écritures automatique
                Dim det_idx As Integer = -1
                ' Rows with ECR_COMMENTAIRE = -1 are the ones saved as pre-entries and are left
                ' out of the report. CType converts the value, so it must be convertible to
                ' Integer.
                If CType(rowSelectEcr.Item("ECR_COMMENTAIRE"), Integer) <> -1 Then
                    ' Si ce n'est pas enregistré en tant que présaisie
                    newRowEcr = TableEcrSupp.NewRow

                    det_idx = DataViewSoc.Find(rowSelectEcr.Item("DOS_CODE"))
                    If det_idx <> -1 Then 'on a bien trouver le dos_code de la ligne en cour dans la liste
                        ' des code_dossier dans domiciliation_societe
                        'libelle de la société correspondante
                        newRowEcr.Item("SOC_NOM") = DataViewSoc(det_idx).Item("SOC_NOM")
                        'l'intitulé du dossier correspondant
                        newRowEcr.Item("DOS_INTITULE") = DataViewSoc(det_idx).Item("DOS_INTITULE")
                        newRowEcr.Item("DOS_DEVISE") = DataViewSoc(det_idx).Item("DOS_DEVISE")
                    End If

                    newRowEcr.Item("ECR_DATEOPE") = rowSelectEcr.Item("ECR_DATEOPE")
                    newRowEcr.Item("ECR_DATEVAL") = rowSelectEcr.Item("ECR_DATEVAL")

                    newRowEcr.Item("ECR_LIBELLE") = rowSelectEcr.Item("ECR_LIBELLE")
                    newRowEcr.Item("ECR_MONTANT_TRANSMIS") = rowSelectEcr.Item("ECR_MONTANT_TRANSMIS")

                    TableEcrSupp.Rows.Add(newRowEcr)

                    ' This check shares DosCodeTransmis with the first entry loop. Its queued
                    ' UPDATEs join the same list, which is executed once after both loops.
                    If DosCodeTransmis <> DirectCast(rowSelectEcr.Item("DOS_CODE"), Integer) Then
                        lstrRequeteSQLExec.Add("UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = -1 WHERE DOS_CODE = " & rowSelectEcr.Item("DOS_CODE").ToString & ";")
                        DosCodeTransmis = CType(rowSelectEcr.Item("DOS_CODE"), Integer)
                    End If
                End If
            Next

            ' Deletes the automatic forecast entries that the loop above reported, using the same
            ' date tests.
            strRequeteSQL = "DELETE FROM ECRITURE WHERE ECRITURE.ECR_PREV=-1 AND ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(dateJour) & "AND ECRITURE.ECR_DATEOPE<" & TurboDLL.General.FormaterDate(dateJour) & ";"
            'uniquement pour le evenements automatiques
            TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)
        End If


        ' Count is used as a Boolean, so the transaction runs only when at least one UPDATE was
        ' queued. The updates target the company database, not the statement database.
        If lstrRequeteSQLExec Is Nothing = False AndAlso lstrRequeteSQLExec.Count Then
            TurboDLL.BaseDeDonnees.ExecuterTransaction(lstrRequeteSQLExec, AccesModules.ListeModule.ModuleSociete.BDD)
        End If
        ' Resets the shared account tracker and queue so the account pass below starts fresh.
        DosCodeTransmis = -1
        lstrRequeteSQLExec.Clear()

        'supprimer les comptes bancaires et plan de repartition pour les comptes sans relevés
        strRequeteSQL = "SELECT * FROM RELEVE WHERE (REL_TYPE_RELEVE=" & 0 & " OR REL_TYPE_RELEVE=" & 1 & ");"

        ' Statements still present after the deletions, limited to types 0 and 1, are the
        ' candidates to become an account's first statement.
        TableRel = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleReleve.BDD)
        DataViewREl = New DataView(TableRel)
        DataViewREl.Sort = "DOS_CODE"


        clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des comptes bancaires"
        clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = Nothing

        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)


        ' Attente utilisateur
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        ' The range again comes from TableComptesRel, which lists the deleted statements. This
        ' pass walks only the accounts that lost at least one statement.
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = TableComptesRel.Rows.Count - 1
        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(2)


        If TableComptesRel Is Nothing = False Then
            For Each rowSelectRel In TableComptesRel.Rows
                FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(1)

                If Not DosCodeTransmis = DirectCast(rowSelectRel.Item("DOS_CODE"), Integer) Then
                    ' RowFilter narrows the view to this account, and the sort puts its earliest
                    ' remaining statement at index 0. For example, if statements 5 and 6 of
                    ' account 12 were deleted and 7 remains, statement 7 becomes DOS_NUM_PREM_RLV,
                    ' and its REL_SOLDE_DEBUT becomes DOS_SOLDE_INI.
                    DataViewREl.RowFilter = "DOS_CODE=" & rowSelectRel.Item("DOS_CODE").ToString
                    DataViewREl.Sort = "REL_DATE_DEBUT ASC"
                    If DataViewREl.Count > 0 Then

                        lstrRequeteSQLExec.Add("UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = -1,DOS_SOLDE_INI='" & DataViewREl(0).Item("REL_SOLDE_DEBUT").ToString & "', DOS_NUM_PREM_RLV=" & DataViewREl(0).Item("REL_NUM").ToString & "  " &
                                               "WHERE DOS_CODE = " & rowSelectRel.Item("DOS_CODE").ToString & ";")
                    Else

                        ' With no statement left, the account's opening balance and first and last
                        ' statement fields are cleared. Its rows in both treasury tables are
                        ' deleted in the same transaction.
                        lstrRequeteSQLExec.Add("UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = 0, DOS_SOLDE_INI=0, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL, DOS_DATE_DERN_RLV=NULL, DOS_SOLDE_DERN_RLV=NULL " &
                                                                       "WHERE DOS_CODE = " & rowSelectRel.Item("DOS_CODE").ToString & ";")
                        lstrRequeteSQLExec.Add("DELETE FROM TRESO_GENERALE WHERE DOS_CODE = " & rowSelectRel.Item("DOS_CODE").ToString & ";")
                        lstrRequeteSQLExec.Add("DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE = " & rowSelectRel.Item("DOS_CODE").ToString & ";")
                    End If
                    DosCodeTransmis = CType(rowSelectRel.Item("DOS_CODE"), Integer)
                End If
            Next
        End If

        If lstrRequeteSQLExec Is Nothing = False AndAlso lstrRequeteSQLExec.Count Then
            TurboDLL.BaseDeDonnees.ExecuterTransaction(lstrRequeteSQLExec, AccesModules.ListeModule.ModuleSociete.BDD)
        End If


        ' First maintenance run only. Checks every account from the in-memory domiciliation list
        ' and, if the stored first statement number is no longer among the account's statements,
        ' points it to the earliest statement by start date.
        If gblnPremierMaintenanceReleve Then
            Dim lstrRequete As New List(Of String)
            For Each rowDosRef As DataRowView In TurboDLL.BaseDeDonnees.RecupererDonneesBaseMemoire(Nothing, Nothing, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, True)

                ' Sorting on REL_NUM is needed for FindRows, which searches on the sort key. The
                ' view is re-sorted by REL_DATE_DEBUT only when a replacement must be picked.
                Dim dtvRelDos As DataView = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT REL_NUM,REL_DATE_DEBUT FROM RELEVE WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(rowDosRef.Item("DOS_CODE")), AccesModules.ListeModule.ModuleReleve.BDD), "", "REL_NUM ASC", DataViewRowState.CurrentRows)
                ' A missing or non-numeric stored number gives -1, and such accounts are skipped
                ' by the >= 0 test.
                Dim NumPremRle As Integer = TurboDLL.General.TransformeCInt(rowDosRef.Item("DOS_NUM_PREM_RLV"), -1)
                If NumPremRle >= 0 AndAlso dtvRelDos.Count > 0 AndAlso dtvRelDos.FindRows(NumPremRle).Length = 0 Then
                    dtvRelDos.Sort = "REL_DATE_DEBUT ASC"
                    lstrRequete.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE = -1, DOS_NUM_PREM_RLV = " & TurboDLL.General.TransformeCInt(dtvRelDos(0).Item("REL_NUM")) & " WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(rowDosRef.Item("DOS_CODE")))
                End If
            Next

            TurboDLL.BaseDeDonnees.ExecuterTransaction(lstrRequete, AccesModules.ListeModule.ModuleSociete.BDD)

        End If

        ' AndAlso binds tighter than OrElse. The purge runs when the reconciliation module is
        ' licensed, or when the RAPPRO_ECRITURES table exists on the first run.
        If AccesModules.AccesModule.NumeroSerie.Rapprochement OrElse TurboDLL.MiseAJourBases.RechercherTable("RAPPRO_ECRITURES", AccesModules.ListeModule.ModuleReleve.BDD) AndAlso gblnPremierMaintenanceReleve Then
            'Suppression des rapprochements orphelins
            Trésorerie.PurgeHistoriqueRapprochement()
        End If


        Dim dir As New IO.DirectoryInfo(TurboDLL.General.gstrCheminAFB)
        For Each fichier As IO.FileInfo In dir.GetFiles
            ' DateDiff in days is positive only when the file was created a full day or more
            ' before the cutoff date, so newer AFB files are kept.
            If DateDiff(DateInterval.Day, fichier.CreationTime, dateReleve) > 0 Then
                ' A file whose attributes are exactly ReadOnly, or ReadOnly plus Archive, is set
                ' to Archive alone first. FileInfo.Delete raises an error on read-only files.
                If (IO.File.GetAttributes(fichier.FullName) = (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Archive)) _
                Or IO.File.GetAttributes(fichier.FullName) = IO.FileAttributes.ReadOnly Then _
                    IO.File.SetAttributes(fichier.FullName, IO.FileAttributes.Archive)

                fichier.Delete()
            End If
        Next fichier

        If AccesModules.AccesModule.NumeroSerie.Placement_OPCVM OrElse AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage Then
            Trésorerie.SuppressionInfoDeGroupeInexistant()
        End If


        'Imprimer l'état des écritures supprimer lors de la maintenance automatique

        If TableEcrSupp.Rows.Count Then
            ' The report is printed only if forecast or automatic entries were deleted. Count is
            ' used as a Boolean here.
            Impression.ImpressionApercu(True, "Maintenance", TableEcrSupp, FormAttenteMaintenanceAuto)
        End If

        ' Turns off the first-run steps above, the first-statement check and the conditional
        ' reconciliation purge, for later calls.
        gblnPremierMaintenanceReleve = False
    End Sub
End Module
