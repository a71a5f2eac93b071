' Produces the printed output for the direct-debit mandate management screen, with the path chosen
' by the module-level strEtatSpecial value. The migration modes either merge one selected mandate
' into an RTF letter template, or reduce the recipient rows of several mandates to one row per
' mandate and pass them to CreerLettreRtfGestionMandats before opening the generated RTF file. The
' update mode builds one update report, and every other mode builds mandate forms whose language
' variant is chosen from the suffix of strEtatSpecial. All paths read shared module state
' (DataGrid1, blnElementSelectionne, gintIdElementSelectionne, gstrSocieteSelectionne) and leave
' their result in the shared Rapport field. Callers must therefore set the grid selection and the
' selected identifier before the call.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports System
Imports TurboDLL
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Data

Partial Module Impression

#Region "SDD"

    ''' <summary>
    ''' Returns the report left in Rapport for the caller to preview. The bulk migration path and
    ''' the multi-row form path return Nothing, because they open or show their own output.
    ''' strNomGroupe and strICS are only used by the migration paths, where an empty value means no
    ''' filter on the repere or on the mandate ICS.
    ''' </summary>
    Public Function CreerReportDocumentSDD_GESTION_DES_MANDATS(Optional ByVal strEtatSpecialPP As String = Nothing, Optional ByVal strNomGroupe As String = "", Optional ByVal strICS As String = "") As DevExpress.XtraReports.UI.XtraReport
        If strEtatSpecialPP IsNot Nothing Then
            ' The optional argument overwrites the shared strEtatSpecial, so the new mode stays in
            ' effect for later calls that omit it.
            strEtatSpecial = strEtatSpecialPP
        End If
        ' Only OutOfMemoryException is caught here, so any other failure (a missing column, a null
        ' row, a bad cast) reaches the caller. After the alert, Rapport is returned in whatever
        ' state it had reached.
        Try
            Select Case strEtatSpecial
                ' Both migration values take the same code. Nothing inside this branch reads
                ' strEtatSpecial again, so they behave the same here.
                Case "MIGRATION", "MIGRATION_SANS_CONV"

                    ' The single-letter path needs the selection flag and exactly one selected
                    ' grid row. A flagged selection of two or more rows falls through to the bulk
                    ' path in the Else part.
                    If blnElementSelectionne AndAlso DataGrid1.gvFrame2SDDGestionDesMandats.GetSelectedRows.Length = 1 Then
                        Dim dtDestinataireMandat As DataTable = Nothing
                        Dim dr1 As DataRow = Nothing
                        Dim dr2 As DataRow = Nothing
                        Dim strSQLImpression As String = Nothing
                        ' The first query only chooses which recipient to address. Its INNER JOIN
                        ' on REPERE_DESTINATAIRE means that a mandate with no repere row returns
                        ' nothing, which sends execution to the unfiltered query in the Else part.
                        strSQLImpression = " SELECT * FROM " & _
                                            " ((MANDAT LEFT JOIN DOMICILIATION_DESTINATAIRE ON MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE)" & _
                                                                " INNER JOIN REPERE_DESTINATAIRE ON MANDAT.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE) " & _
                                                                " WHERE MANDAT.ID_MANDAT=" & gintIdElementSelectionne

                        ' Single quotes are doubled so the group name stays inside the SQL string
                        ' literal. An empty strNomGroupe adds no condition at all.
                        If strNomGroupe <> String.Empty Then
                            strSQLImpression &= " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strNomGroupe, "'", "''") & "'"
                        End If
                        If strICS <> String.Empty Then
                            strSQLImpression &= " AND MANDAT.MANDAT_ICS = '" & Replace(strICS, "'", "''") & "'"
                        End If
                        ' Each returned row pairs the mandate with one domiciliation and repere.
                        ' The loop below keeps only rows flagged DEST_AUTO.
                        dtDestinataireMandat = BaseDeDonnees.RecupererDonneesBase(strSQLImpression, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
                        If dtDestinataireMandat.Rows.Count > 0 Then
                            ' Nothing assigned to a Date gives Date.MinValue, which the test below
                            ' uses to spot the first automatic row.
                            Dim dateMigrationDOD As Date = Nothing
                            Dim strReperePlusAncienMigration As String = ""
                            ' The value -1 means that no automatic row was found. In that case the
                            ' next query omits the DOD_CODE condition.
                            Dim strCodeDodPlusAncienMigration As Integer = -1
                            Dim dateNextPrelevementMigration As Date
                            For Each dr As DataRow In dtDestinataireMandat.Rows
                                If Not IsDBNull(dr("DEST_AUTO")) AndAlso Boolean.Parse(dr("DEST_AUTO")) Then
                                    ' The next debit date is DEST_TOP_DATE plus DEST_PERIODICITE
                                    ' months. Without a top date it is DEST_PREMIER_AVP plus zero
                                    ' months. Example: a top date T with a periodicity of 3 gives
                                    ' T plus three months, while a null top date with first-notice
                                    ' date P gives P.
                                    dateNextPrelevementMigration = CDate(If(dr("DEST_TOP_DATE") Is DBNull.Value, dr("DEST_PREMIER_AVP"), dr("DEST_TOP_DATE"))).AddMonths(CInt(If(dr("DEST_TOP_DATE") Is DBNull.Value, 0, dr("DEST_PERIODICITE"))))
                                    If dateMigrationDOD = DateTime.MinValue Then
                                        dateMigrationDOD = dateNextPrelevementMigration
                                    End If
                                    ' The comparison uses <=, so the earliest next debit date
                                    ' wins, and when two rows tie the later row in the table wins.
                                    If dateNextPrelevementMigration <= dateMigrationDOD Then
                                        dateMigrationDOD = dateNextPrelevementMigration
                                        ' The DOD code is read by its table-qualified column name,
                                        ' because the joined tables each carry a DOD_CODE column.
                                        strCodeDodPlusAncienMigration = Integer.Parse(dr("MANDAT.DOD_CODE"))
                                        strReperePlusAncienMigration = CStr(dr("DEST_REPERE"))
                                    End If
                                End If
                            Next
                            ' The letter query adds the recipient details and is narrowed to the
                            ' chosen repere and DOD code when the loop found them. Each condition
                            ' is added only when its value was found, so with no automatic row the
                            ' mandate's first returned row is used.
                            strSQLImpression = " SELECT * FROM " & _
                                               " ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                                " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE)" & _
                                                " LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " & _
                                               " WHERE MANDAT.ID_MANDAT=" & gintIdElementSelectionne & _
                                               If(Not TurboDLL.General.IsEmpty(strReperePlusAncienMigration, True), " AND DEST_REPERE = '" & Replace(strReperePlusAncienMigration, "'", "''") & "'", "") & _
                                               If(strCodeDodPlusAncienMigration <> -1, " AND MANDAT.DOD_CODE = " & strCodeDodPlusAncienMigration, "")
                        Else
                            ' This is the same letter query without the repere and DOD filters. It
                            ' is used when the first query returned no rows.
                            strSQLImpression = " SELECT * FROM " & _
                                               " ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                                " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE)" & _
                                                " LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " & _
                                               " WHERE MANDAT.ID_MANDAT=" & gintIdElementSelectionne
                        End If
                        ' dr1 holds the recipient and mandate data for the letter. Its MANDAT_ICS
                        ' is needed right away to find the issuing company.
                        dr1 = BaseDeDonnees.RecupererDonneesDataRow(strSQLImpression, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)
                        ' The company row is found through its domiciliation and emitter number
                        ' for the 'SDD' application, where the emitter equals the mandate ICS.
                        ' When gstrSocieteSelectionne is not empty, the company name must also
                        ' match.
                        strSQLImpression = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                           " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                            " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                            " NO_EMETTEUR.APPL_CODE='SDD' AND DOS_EMETTEUR='" & Replace(TurboDLL.General.TransformeCStr(dr1.Item("MANDAT_ICS"), False, True), "'", "''") & "'" & _
                            If(Not TurboDLL.General.IsEmpty(gstrSocieteSelectionne, True), " AND SOCIETE.SOC_NOM = '" & Replace(gstrSocieteSelectionne, "'", "''") & "'", "") & _
                            ";"
                        ' This row comes from the company module database, not from the
                        ' direct-debit database used above.
                        dr2 = BaseDeDonnees.RecupererDonneesDataRow(strSQLImpression, AccesModules.ListeModule.ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
                        ' The letter merges the LettreMigration.rtf template with dr1 and dr2,
                        ' passed in that order. Swapping them would change which fields the merge
                        ' finds.
                        Rapport = New XR_Impression_Lettre_Fusion(DebitDirect.CheminLettre("LettreMigration.rtf"), gstrNoeudSelectionne, {dr1, dr2})
                        ' The preview exports without its options dialog and asks for a target
                        ' file through a save dialog. The other report paths below apply the same
                        ' settings.
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    Else
                        ' Bulk path. It gathers mandate ids, loads their recipients, keeps one
                        ' recipient per mandate and writes one RTF letter file instead of
                        ' returning a report.
                        Dim strDestListe As String = String.Empty
                        Dim listeIdMandat As New List(Of Object)
                        ' Ids produced by the last migration take priority. The grid is only read
                        ' when that list is empty.
                        If DebitDirect.listeIdMandatGenereLorsDerniereMigration.Count = 0 Then
                            If Not blnElementSelectionne Then
                                ' With nothing selected, every row currently in the grid's
                                ' DataView is used. An empty grid shows alert 1133 and returns
                                ' Nothing.
                                If (CType(DataGrid1.gcFrame2SDDGestionDesMandats.DataSource, DataView)).Count = 0 Then
                                    Alerte1.AlerteAfficherMessage(1133, "", "", "")
                                    Return Nothing
                                Else
                                    For Each dr As DataRowView In CType(DataGrid1.gcFrame2SDDGestionDesMandats.DataSource, DataView)
                                        ' The id is taken from the first column of each view row,
                                        ' not by column name. Reordering the grid source columns
                                        ' would change which value is collected.
                                        listeIdMandat.Add(dr(0))
                                    Next
                                End If
                            Else
                                ' GetSelectedRows gives row handles, which are turned into
                                ' ID_MANDAT values through the view.
                                For Each indInd As Integer In DataGrid1.gvFrame2SDDGestionDesMandats.GetSelectedRows
                                    listeIdMandat.Add(DataGrid1.gvFrame2SDDGestionDesMandats.GetRowCellValue(indInd, "ID_MANDAT"))
                                Next
                            End If
                        Else
                            If DebitDirect.listeIdMandatGenereLorsDerniereMigration.Count = 0 Then
                                Alerte1.AlerteAfficherMessage(1133, "", "", "")
                                Return Nothing
                            Else
                                ' The ids generated by the last migration are copied into the
                                ' local list, so clearing the local list later does not touch the
                                ' shared one.
                                listeIdMandat.AddRange(DebitDirect.listeIdMandatGenereLorsDerniereMigration.ToArray())
                            End If
                        End If

                        strDestListe = String.Empty
                        ' The {0} placeholder receives the id list through
                        ' RecupererDonneesBaseIndices. The repere join here is a LEFT JOIN, so
                        ' mandates without a repere are kept unless a group filter is added below.
                        Dim strSQLImpression As String = "SELECT * FROM " & _
                                          " ((DESTINATAIRE INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST=DOMICILIATION_DESTINATAIRE.ID_DEST) " & _
                                          " INNER JOIN MANDAT ON MANDAT.DOD_CODE=DOMICILIATION_DESTINATAIRE.DOD_CODE)" & _
                                          " LEFT JOIN REPERE_DESTINATAIRE ON MANDAT.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " & _
                                          " WHERE MANDAT.ID_MANDAT IN ({0})"
                        If strNomGroupe <> String.Empty Then
                            strSQLImpression &= " AND REPERE_DESTINATAIRE.DEST_REPERE = '" & Replace(strNomGroupe, "'", "''") & "'"
                        End If
                        If strICS <> String.Empty Then
                            strSQLImpression &= " AND MANDAT.MANDAT_ICS = '" & Replace(strICS, "'", "''") & "'"
                        End If
                        Dim dtDestinataireMandat As DataTable = BaseDeDonnees.RecupererDonneesBaseIndices(strSQLImpression, listeIdMandat, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, False, False)
                        ' The id list is not needed after the query, so it is cleared here.
                        listeIdMandat.Clear()
                        'tourner sur les destinataires et cree la liste des destinataire
                        Dim listeIcs As String = ""
                        ' Builds a comma-separated list of distinct quoted ICS values. For rows
                        ' with ICS A, A, B: after the first row the list is 'A'. The second row
                        ' adds a comma but not a second 'A'. The third row finds the trailing
                        ' comma already there and appends 'B', which gives 'A','B'.
                        For Each drDest As DataRow In dtDestinataireMandat.Rows
                            If listeIcs.Length > 0 AndAlso Not listeIcs.EndsWith(",") Then
                                listeIcs &= ","
                            End If
                            If Not listeIcs.Contains("'" & TurboDLL.General.TransformeCStr(drDest!MANDAT_ICS, False, True) & "'") Then
                                listeIcs &= "'" & TurboDLL.General.TransformeCStr(drDest!MANDAT_ICS, False, True) & "'"
                            End If
                        Next
                        ' A comma is left at the end when the last row repeated an ICS already in
                        ' the list, so it is removed here.
                        If listeIcs.EndsWith(",") Then
                            listeIcs = listeIcs.Substring(0, listeIcs.Length - 1)
                        End If
                        'si aucune liste alors affiche et chaine de caracteres vide et sort
                        If listeIcs.Trim().Length = 0 Then
                            ' An empty list also covers the case where the query returned no rows
                            ' at all. The user gets alert 1133 and no file is written.
                            Alerte1.AlerteAfficherMessage(1133, "", "", "")
                            Return Nothing
                        End If
                        ' nbLignes is the last row index, so the loop below walks the table from
                        ' the end back to index 0.
                        Dim nbLignes As Integer = dtDestinataireMandat.Rows.Count - 1
                        'dictionnaire avec pour clé id_mandat et comme valeur une string avec le prochain date de prelevement et l'indice d'enregistrement dans le datatable qui sera peut être effacé lors de la création de lettre, c'est pour comparaison
                        Dim dic As New Hashtable
                        'list qui va contenir les lignes enregistrer a effacer
                        Dim listEffacer As New List(Of Integer)
                        ' dic maps each ID_MANDAT to text of the form "date|index" for the row
                        ' currently kept. listEffacer collects the row indexes to delete after the
                        ' walk.
                        Dim dateNextPrelevement As Nullable(Of Date)
                        ' After this loop each mandate keeps one row: the automatic recipient with
                        ' the earliest next debit date, or, when it has no automatic recipient,
                        ' the first of its rows met in this backward walk. No row is removed
                        ' during the loop, so the stored indexes stay valid.
                        For x As Integer = nbLignes To 0 Step -1
                            Dim drDisplay As DataRow = dtDestinataireMandat.Rows(x)
                            dateNextPrelevement = Nothing
                            If Not IsDBNull(drDisplay.Item("DEST_AUTO")) AndAlso Boolean.Parse(drDisplay.Item("DEST_AUTO")) Then
                                If Not dic.ContainsKey(drDisplay.Item("MANDAT.ID_MANDAT")) Then
                                    ' The date is computed as in the single-letter path: the top
                                    ' date plus the periodicity in months, or the first-notice
                                    ' date when no top date exists.
                                    dateNextPrelevement = CDate(If(drDisplay.Item("DEST_TOP_DATE") Is DBNull.Value, drDisplay.Item("DEST_PREMIER_AVP"), drDisplay.Item("DEST_TOP_DATE"))).AddMonths(CInt(If(drDisplay.Item("DEST_TOP_DATE") Is DBNull.Value, 0, drDisplay.Item("DEST_PERIODICITE"))))
                                    ' The date is turned into text with the current culture and
                                    ' read back by CDate below, so both steps depend on the same
                                    ' culture settings.
                                    dic.Add(drDisplay.Item("MANDAT.ID_MANDAT"), dateNextPrelevement & "|" & CStr(x))
                                Else
                                    ' on verifie si le destinataire avec migration est a effacer ou pas
                                    Dim tabDate As String() = dic.Item(drDisplay.Item("MANDAT.ID_MANDAT")).ToString().Split("|"c)
                                    ' The previously kept row is recovered from the stored text:
                                    ' the part before the separator is its date and the part after
                                    ' it is its table index.
                                    Dim dateAConserver As Date = CDate(tabDate(0))
                                    Dim indAConserver As Integer = CInt(tabDate(1))
                                    Dim dateNextPrelevementDestinataire As Date = CDate(If(drDisplay.Item("DEST_TOP_DATE") Is DBNull.Value, drDisplay.Item("DEST_PREMIER_AVP"), drDisplay.Item("DEST_TOP_DATE"))).AddMonths(CInt(If(drDisplay.Item("DEST_TOP_DATE") Is DBNull.Value, 0, drDisplay.Item("DEST_PERIODICITE"))))
                                    ' When the row seen earlier (at a higher index) has a date
                                    ' later than or equal to this one, it is marked for deletion
                                    ' and this row becomes the one kept. Equal dates therefore
                                    ' favour the lower index.
                                    If dateAConserver >= dateNextPrelevementDestinataire Then
                                        If Not listEffacer.Contains(indAConserver) Then listEffacer.Add(indAConserver)
                                        dic.Item(drDisplay.Item("MANDAT.ID_MANDAT")) = dateNextPrelevementDestinataire & "|" & CStr(x)
                                    Else
                                        ' This row's date is later than the kept one, so this row
                                        ' is the one dropped.
                                        If Not listEffacer.Contains(x) Then listEffacer.Add(x)
                                    End If
                                End If
                            Else
                                ' Rows without DEST_AUTO are stored with the fixed far-future date
                                ' from the code. An automatic row for the same mandate with any
                                ' earlier date then replaces them through the comparison above. A
                                ' second non-automatic row for an already stored mandate is always
                                ' dropped.
                                If Not dic.ContainsKey(drDisplay.Item("MANDAT.ID_MANDAT")) Then
                                    ' The sentinel is parsed from text by CDate, so its reading
                                    ' also depends on the current culture date order.
                                    dateNextPrelevement = CDate("12/12/2999")
                                    dic.Add(drDisplay.Item("MANDAT.ID_MANDAT"), dateNextPrelevement & "|" & CStr(x))
                                Else
                                    'efface si ce n'est un destinataire avec migration
                                    If Not listEffacer.Contains(x) Then listEffacer.Add(x)
                                End If
                            End If
                        Next
                        ' Sorting and then reversing removes rows from the highest index down, so
                        ' each RemoveAt leaves the lower indexes unchanged. Example: marked {1, 2}
                        ' becomes {2, 1}. Removing 2 first keeps row 1 in place.
                        listEffacer.Sort()
                        listEffacer.Reverse()
                        For Each inda As Integer In listEffacer
                            dtDestinataireMandat.Rows.RemoveAt(inda)
                        Next

                        ' The ICS list and the reduced table go to CreerLettreRtfGestionMandats,
                        ' which runs before the file is opened on the next line.
                        CreerLettreRtfGestionMandats(listeIcs, dtDestinataireMandat)
                        ' LettreRTF.rtf in the application folder is opened through the shell, so
                        ' the program registered for .rtf files shows it.
                        Process.Start(My.Application.Info.DirectoryPath & "\LettreRTF.rtf")
                        ' Nothing is returned, so the caller has no report to preview for the bulk
                        ' letter.
                        Rapport = Nothing
                    End If
                ' Update report mode. It is built for the selected mandate id when a selection
                ' exists, and with -1 otherwise.
                Case "MAJMANDAT"
                    If blnElementSelectionne Then
                        Rapport = New XR_SDD_Mise_A_Jour_Mandat(False, gintIdElementSelectionne)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    Else
                        Rapport = New XR_SDD_Mise_A_Jour_Mandat(False, -1)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    End If

                Case "SDDAutoEcheance"
                    ' This branch does not assign Rapport, so the function returns whatever the
                    ' called routine or an earlier call left in the shared field.
                    CreerReportDocumentSDD_AUTO_ARRIVANT_A_EXECUTION()
                Case Else

                    ' Mandate form mode. With exactly one selected row, the values come from the
                    ' focused row of DatagridRecupererView. With no selected row, neither branch
                    ' runs and Rapport keeps its previous value.
                    If DataGrid1.gvFrame2SDDGestionDesMandats.SelectedRowsCount = 1 Then
                        Dim refMandat As String = ""
                        ' refMandat stays empty when the view has no rows, and the empty value is
                        ' then passed to the report.
                        If DataGrid1.DatagridRecupererView.RowCount > 0 Then
                            refMandat = CStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_ICS"))
                        End If
                        ' The language variant is chosen from the end of strEtatSpecial. Nothing
                        ' or a value ending in "FR" gives the default form, and the ES, EN, DE and
                        ' IT suffixes are tested after it in that order.
                        If strEtatSpecial Is Nothing OrElse strEtatSpecial.EndsWith("FR") Then
                            ' Each constructor receives the ICS first and then the same grid
                            ' columns in a fixed order, each passed through TransformeCStr. A
                            ' change to this list must be repeated for every language variant and
                            ' in the multi-row branch below.
                            Rapport = New XR_SDD_Mandat(refMandat, TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODE"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_RS"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD1"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD2"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODEPAYS"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_AGENCE"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_NOM"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_BIC"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_CODEPAYS"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_IBAN"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_REF"), False, True), _
                                                   TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_TYPE"), False, True))
                        ElseIf strEtatSpecial.EndsWith("ES") Then
                            ' Same argument order as the default form. Only the report class
                            ' differs.
                            Rapport = New XR_SDD_Mandat_ES(refMandat, TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODE"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_RS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD1"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD2"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODEPAYS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_AGENCE"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_NOM"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_BIC"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_CODEPAYS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_IBAN"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_REF"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_TYPE"), False, True))
                        ElseIf strEtatSpecial.EndsWith("EN") Then
                            ' Same arguments as the default form, for values ending in "EN".
                            Rapport = New XR_SDD_Mandat_EN(refMandat, TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODE"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_RS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD1"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD2"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODEPAYS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_AGENCE"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_NOM"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_BIC"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_CODEPAYS"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_IBAN"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_REF"), False, True), _
                                                                      TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_TYPE"), False, True))
                        ElseIf strEtatSpecial.EndsWith("DE") Then
                            ' Same arguments as the default form, for values ending in "DE".
                            Rapport = New XR_SDD_Mandat_DE(refMandat, TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_RS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD1"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD2"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_AGENCE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_NOM"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_BIC"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_IBAN"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_REF"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_TYPE"), False, True))
                        ElseIf strEtatSpecial.EndsWith("IT") Then
                            ' Same arguments as the default form, for values ending in "IT".
                            Rapport = New XR_SDD_Mandat_IT(refMandat, TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_RS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD1"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_AD2"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DEST_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_AGENCE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_NOM"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_BIC"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("BQE_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("DOD_IBAN"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_REF"), False, True), _
                                                             TurboDLL.General.TransformeCStr(DataGrid1.DatagridRecupererView.GetFocusedRowCellValue("MANDAT_TYPE"), False, True))

                        End If
                        ' These settings apply to whichever language variant was built above.
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ElseIf DataGrid1.gvFrame2SDDGestionDesMandats.SelectedRowsCount > 1 Then
                        ' For several selected rows, an empty report acts as a container, and the
                        ' pages of one generated report per row are appended to it.
                        Rapport = New XtraReport()
                        For Each lineSelection As Integer In DataGrid1.gvFrame2SDDGestionDesMandats.GetSelectedRows
                            ' The selected row handle is turned into the underlying DataRow, so
                            ' the column values come from the data source rather than the focused
                            ' row.
                            Dim row As DataRow = DataGrid1.gvFrame2SDDGestionDesMandats.GetDataRow(lineSelection)
                            Dim refMandat As String = ""
                            ' The row count tested is that of the whole view, not of this row. The
                            ' ICS is then read from the current selected row.
                            If DataGrid1.DatagridRecupererView.RowCount > 0 Then
                                refMandat = CStr(row("MANDAT_ICS"))
                            End If
                            Dim RapportTemp As XtraReport = Nothing
                            ' The language choice is the same as in the single-row branch, made
                            ' once per selected row.
                            If strEtatSpecial Is Nothing OrElse strEtatSpecial.EndsWith("FR") Then
                                RapportTemp = New XR_SDD_Mandat(refMandat, TurboDLL.General.TransformeCStr(row("DEST_CODE"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DEST_RS"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DEST_AD1"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DEST_AD2"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DEST_CODEPAYS"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DOD_AGENCE"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("BQE_NOM"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("BQE_BIC"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("BQE_CODEPAYS"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("DOD_IBAN"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("MANDAT_REF"), False, True), _
                                                                TurboDLL.General.TransformeCStr(row("MANDAT_TYPE"), False, True))
                            ElseIf strEtatSpecial.EndsWith("ES") Then
                                RapportTemp = New XR_SDD_Mandat_ES(refMandat, TurboDLL.General.TransformeCStr(row("DEST_CODE"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_RS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_AD1"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_AD2"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_CODEPAYS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DOD_AGENCE"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_NOM"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_BIC"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_CODEPAYS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DOD_IBAN"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("MANDAT_REF"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("MANDAT_TYPE"), False, True))
                            ElseIf strEtatSpecial.EndsWith("EN") Then
                                RapportTemp = New XR_SDD_Mandat_EN(refMandat, TurboDLL.General.TransformeCStr(row("DEST_CODE"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_RS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_AD1"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_AD2"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DEST_CODEPAYS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DOD_AGENCE"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_NOM"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_BIC"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("BQE_CODEPAYS"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("DOD_IBAN"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("MANDAT_REF"), False, True), _
                                                           TurboDLL.General.TransformeCStr(row("MANDAT_TYPE"), False, True))
                            ElseIf strEtatSpecial.EndsWith("DE") Then
                                RapportTemp = New XR_SDD_Mandat_DE(refMandat, TurboDLL.General.TransformeCStr(row("DEST_CODE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DEST_RS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DEST_AD1"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DEST_AD2"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DEST_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DOD_AGENCE"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("BQE_NOM"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("BQE_BIC"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("BQE_CODEPAYS"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("DOD_IBAN"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("MANDAT_REF"), False, True), _
                                                             TurboDLL.General.TransformeCStr(row("MANDAT_TYPE"), False, True))
                            ElseIf strEtatSpecial.EndsWith("IT") Then
                                RapportTemp = New XR_SDD_Mandat_IT(refMandat, TurboDLL.General.TransformeCStr(row("DEST_CODE"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DEST_RS"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DEST_AD1"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DEST_AD2"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DEST_CODEPAYS"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DOD_AGENCE"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("BQE_NOM"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("BQE_BIC"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("BQE_CODEPAYS"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("DOD_IBAN"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("MANDAT_REF"), False, True), _
                                                               TurboDLL.General.TransformeCStr(row("MANDAT_TYPE"), False, True))

                            End If
                            ' CreateDocument must run before the pages are copied, because the
                            ' temporary report has no pages until its document is generated.
                            RapportTemp.CreateDocument()
                            Rapport.Pages.AddRange(RapportTemp.Pages)
                        Next
                        ' When no pages were produced, alert 1133 is shown instead of a preview.
                        If Rapport.Pages.Count > 0 Then
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                            Rapport.ShowPreviewMarginLines = False
                            Rapport.ShowPrintingWarnings = False
                            ' The preview is shown modally here, so the combined report does not
                            ' need to reach the caller.
                            Rapport.ShowPreviewDialog()
                        Else
                            Alerte1.AlerteAfficherMessage(1133, "", "", "")
                        End If
                        ' After the preview closes, the combined report is disposed and cleared,
                        ' so this path returns Nothing.
                        Rapport.Dispose()
                        Rapport = Nothing
                    End If
            End Select
        Catch ex As OutOfMemoryException
            ' Running out of memory, for instance while building many pages, shows alert 89770
            ' instead of raising the exception.
            Alerte1.AlerteAfficherMessage(89770, "", "", "")
        End Try
        ' The shared Rapport field is returned. It may hold a report from an earlier call when the
        ' chosen branch did not assign it.
        Return Rapport
    End Function

#End Region

End Module
