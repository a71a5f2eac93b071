' Produces SEPA direct debit print output: a merged RTF letter file for mandate recipients, and
' two report objects that list debits whose execution date is close. The letter routine reads one
' RTF template. It splits off the template's header, then repeats the body once per recipient,
' replacing "<< TAG >>" markers and inserting page breaks between letters. Both report routines
' look up each row's company name in a SOCIETE query and write it into the row. They then assign
' the shared Rapport, or set it to Nothing and stop when a company code has no match. The company
' restriction and the reminder delays come from module-level globals.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL

Partial Module Impression

#Region "IMPRESSION LETTRE SDD AVEC ET SANS RTF"
    ''' <summary>
    ''' Company, bank domiciliation and issuer rows are loaded once and then matched to each
    ''' recipient by ICS. The output file gets the template header, then each recipient's letter,
    ''' then one closing brace.
    ''' </summary>
    Public Sub CreerLettreRtfGestionMandats(ByVal strListICS As String, ByVal dtTableInfoMandatDest As DataTable)
        ' strListICS is pasted straight into IN (...), so it must already be a ready SQL list such
        ' as 'A','B'. The selected company name has its quotes doubled, and the filter is added
        ' only when a company is selected.
        Dim dtTableInfoMandat As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * " & _
                                 "FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                                 "WHERE  SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                                        " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                                        " NO_EMETTEUR.APPL_CODE='SDD' AND DOS_EMETTEUR in (" & strListICS & ")" & _
            If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & gstrSocieteSelectionne.Replace("'", "''") & "'") & ";", _
                                 AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        'Ajout Lettre RTF - Lecture du fichier RTF
        Dim strChaineRtfLu As String = ""
        ' The template is read with the system default ANSI encoding, and the same encoding is
        ' used for the output.
        Using monReader As New IO.StreamReader(DebitDirect.CheminLettre("LettreMigration.rtf"), System.Text.Encoding.Default)
            strChaineRtfLu = monReader.ReadToEnd
            monReader.Close()
        End Using

        ' Append is False, so each call overwrites LettreRTF.rtf in the application directory.
        Using monWRTF As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\" & "LettreRTF.rtf", False, System.Text.Encoding.Default)
            ' The header is everything before the first section group. If no "{\sectd\" exists,
            ' the header is empty and the whole template is treated as the body.
            Dim strDebutRtfLu As String = If(strChaineRtfLu.Contains("{\sectd\"), strChaineRtfLu.Substring(0, strChaineRtfLu.IndexOf("{\sectd\")), "")
            Dim strCorpsLettreRTF As String = If(strChaineRtfLu.Contains("{\sectd\"), strChaineRtfLu.Substring(strChaineRtfLu.IndexOf("{\sectd")), strChaineRtfLu)
            ' Dropping the last character removes the document's closing brace. This lets the body
            ' be repeated, and the brace is written back only once at the end.
            strCorpsLettreRTF = If(strCorpsLettreRTF.Length > 0, strCorpsLettreRTF.Substring(0, strCorpsLettreRTF.Length - 1), strCorpsLettreRTF)
            ' These character substitutions run once on the template, before it is copied per
            ' recipient, so every letter gets the same escaped text.
            strCorpsLettreRTF = strCorpsLettreRTF.Replace("\u176°", "\'b0").Replace("\u8217’", "'").Replace("é", "\'8e").Replace("è", "\'8f")

            monWRTF.Write(strDebutRtfLu)

            Dim strCorpsLettreRTFTransforme As String = ""
            Dim strEnregistrementRTF As String = ""

            Try
                ' Recipients are sorted by name. If sorting fails, for example because DEST_RS is
                ' missing, the error is swallowed and the original order is kept.
                dtTableInfoMandatDest.DefaultView.Sort = "DEST_RS ASC" ' Tri des destinataires par ordre alphabétique
                dtTableInfoMandatDest = dtTableInfoMandatDest.DefaultView.ToTable
            Catch

            End Try

            For Each dtInfoMandatRow As DataRow In dtTableInfoMandatDest.Rows

                ' Each letter is written one iteration late. Every letter except the last gets
                ' "\page" inserted before each "\par}", which starts the next letter on a new
                ' page.
                If strCorpsLettreRTFTransforme <> "" Then
                    monWRTF.Write(strCorpsLettreRTFTransforme.Replace("\par}", "\par\page}"))
                End If

                ' When no company row matches the mandate's ICS, drInfoMandatRows is Nothing and
                ' all company tags become empty strings.
                Dim drInfoMandat As DataRow() = SelectionTable(dtTableInfoMandat, "DOS_EMETTEUR = '" & TransformeCStr(dtInfoMandatRow.Item("MANDAT_ICS"), False, True) & "'", "")
                Dim drInfoMandatRows As DataRow = If(drInfoMandat.Length > 0, drInfoMandat(0), Nothing)
                ' A new map is built for each recipient. The Contains check stops Add from
                ' throwing if the tag list ever holds a duplicate.
                Dim mapper As New Hashtable()

                Dim listTagsDocAes As List(Of String) = New List(Of String)(New String() {
                    "NOM OU RAISON SOCIALE",
                    "ADRESSE 1",
                    "ADRESSE 2",
                    "CP VILLE",
                    "DESTINATAIRE",
                    "SIRET",
                    "ICS",
                    "REFERENCE MANDAT",
                    "IBAN",
                    "ADRESSE 1 DESTINATAIRE",
                    "ADRESSE 2 DESTINATAIRE",
                    "PROCHAIN PRELEVEMENT",
                    "REFERENCE_DESTINATAIRE",
                    "MAIL DESTINATAIRE",
                    "DATE CREATION MANDAT",
                    "DATE DU JOUR"
                })

                For Each champRTF In listTagsDocAes
                    If Not mapper.Contains(champRTF) Then
                        Select Case champRTF
                            Case "NOM OU RAISON SOCIALE"
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("SOC_NOM"), False, True)))
                            Case "ADRESSE 1"
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("SOC_AD1"), False, True)))
                            Case "ADRESSE 2"
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("SOC_AD2"), False, True)))
                            Case "CP VILLE"
                                ' Example: SOC_CP 75001 and SOC_VILLE Paris give "75001, Paris".
                                ' With no company row, the value is "" rather than ", ".
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("SOC_CP"), False, True) & ", " & TransformeCStr(drInfoMandatRows.Item("SOC_VILLE"), False, True)))
                            Case "DESTINATAIRE"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("DEST_RS"), False, True))
                            Case "SIRET"
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("SOC_SIRET"), False, True)))
                            Case "ICS"
                                mapper.Add(champRTF, If(drInfoMandatRows Is Nothing, "", TransformeCStr(drInfoMandatRows.Item("DOS_EMETTEUR"), False, True)))
                            Case "REFERENCE MANDAT"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("MANDAT_REF"), False, True))
                            Case "IBAN"
                                mapper.Add(champRTF, GeneralFormaterIbanBban(TransformeCStr(dtInfoMandatRow.Item("DOD_IBAN"), False, True), 1, ""))
                            Case "ADRESSE 1 DESTINATAIRE"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("DEST_AD1"), False, True))
                            Case "ADRESSE 2 DESTINATAIRE"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("DEST_AD2"), False, True))
                            Case "PROCHAIN PRELEVEMENT"
                                mapper.Add(champRTF, DebitDirect.setDateProchainPrelevement(dtInfoMandatRow, False))
                            Case "REFERENCE_DESTINATAIRE"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("DEST_REF"), False, True))
                            Case "MAIL DESTINATAIRE"
                                mapper.Add(champRTF, TransformeCStr(dtInfoMandatRow.Item("DEST_MAIL"), False, True))
                            Case "DATE CREATION MANDAT"
                                ' DATE_CREATION is printed as a short date in the current
                                ' culture's format.
                                mapper.Add(champRTF, TransformeCDateTime(dtInfoMandatRow.Item("DATE_CREATION")).ToShortDateString)
                            Case "DATE DU JOUR"
                                mapper.Add(champRTF, "Le " & Now.ToShortDateString)
                        End Select
                    End If
                Next

                strEnregistrementRTF = strCorpsLettreRTF

                ' Markers must be written with exactly one space inside the chevrons, e.g. "<< ICS
                ' >>". Each marker includes the closing " >>", so "<< ADRESSE 1 >>" never matches
                ' inside "<< ADRESSE 1 DESTINATAIRE >>". Because of that, the unordered Hashtable
                ' key order does not change the result.
                For Each champRTF In mapper.Keys
                    If strEnregistrementRTF.Contains("<< " & champRTF.ToString & " >>") Then
                        strEnregistrementRTF = strEnregistrementRTF.Replace("<< " & champRTF.ToString & " >>", TransformeCStr(mapper(champRTF), False, True))
                    End If
                Next
                strCorpsLettreRTFTransforme = strEnregistrementRTF
            Next
            ' The last letter is written without a page break, followed by the brace removed
            ' earlier. With no recipients, only the header and "}" are written.
            monWRTF.Write(strCorpsLettreRTFTransforme & "}")
        End Using
    End Sub
#End Region

#Region "Criation de report pour modèles de documents - Autonome"

    'Impression d'un état "SDD B2B à exécuter"
    Private Sub CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
        ' The debit query is built, each row gets its company name, and then the "to execute"
        ' report is created in Rapport.
        Dim drCurrent As DataRow
        Dim drSocs As DataRow()

        '--- Table des sociétés
        Dim strSqlSoc As String = "SELECT DISTINCTROW SOC_CODE, SOC_NOM " & _
                                  "FROM SOCIETE "
        ' gstrListeSocietes is inserted as is, so it must be a comma-separated list of company
        ' codes.
        If gblnRestreindreSociete Then
            strSqlSoc += " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strSqlSoc += ";"
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(strSqlSoc, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        '--- Debit Direct B2B
        Dim strSql As String = "SELECT DISTINCTROW DEBIT_DIRECT.SOC_CODE, DEBIT_DIRECT.DD_NUM, DEBIT_DIRECT.DEST_CODE, " & _
                               " DEBIT_DIRECT.DD_MONTANT, 'EUR' AS DD_DEVISE , " & _
                               " DEBIT_DIRECT.DD_EXECUTION, DEBIT_DIRECT.DD_RS " & _
                               "FROM DEBIT_DIRECT " & _
                               " WHERE DEBIT_DIRECT.REDD_NUM IS NULL AND " & _
                               "DateDiff('d', Date(), DEBIT_DIRECT.DD_EXECUTION) <= " & gintDelaiRappel & " "
        ' DateDiff from today to DD_EXECUTION must be at most gintDelaiRappel. Example: with a
        ' delay of 5, a debit due in 3 days (3) and one already 2 days past (-2) both qualify.
        ' Only debits with no REDD_NUM are selected.
        If gblnRestreindreSociete Then
            strSql += " AND DEBIT_DIRECT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        ' Sorting by SOC_CODE first keeps each company's rows together. The loop below depends on
        ' this, because it only looks up a name when the code changes.
        strSql += " ORDER BY SOC_CODE, DEST_CODE, DD_EXECUTION, DD_MONTANT;"
        Dim dtVirement As DataTable = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

        '--- Extension avec la société
        dtVirement.Columns.Add(New DataColumn("SOC_NOM"))
        ' intCodeSoc and objNomSoc cache the last company looked up, so consecutive rows of the
        ' same company reuse the name.
        Dim intCodeSoc As Integer = 0
        Dim objNomSoc As Object = DBNull.Value
        For Each drCurrent In dtVirement.Rows
            If drCurrent.Item("SOC_CODE").ToString <> intCodeSoc Then
                Dim strFiltre As String = "SOC_CODE = " & drCurrent.Item("SOC_CODE").ToString
                Dim strTri As String = "SOC_CODE"
                drSocs = Nothing
                drSocs = dt.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                ' A debit whose company is missing from the company table (e.g. outside the
                ' restriction list) cancels the whole report. Rapport becomes Nothing, so callers
                ' must test it.
                If drSocs.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCodeSoc = CInt(drCurrent.Item("SOC_CODE"))
                    objNomSoc = drSocs(0).Item("SOC_NOM")
                End If
            End If
            drCurrent.Item("SOC_NOM") = objNomSoc
        Next

        ' The title joins translated text with the delay in days. The display flags are passed as
        ' strings.
        Rapport = New XR_SDD_PrelevementsAExec(dtVirement, Traduire("Liste des prélèvements SEPA dont la date d'exécution est prévue dans moins de") & " " & gintDelaiRappel & " " & Traduire("jours"), CStr(gblnAfficherEquivalent), CStr(False))
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        ' Export skips the options dialog and asks for a destination file through a save dialog.
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
    End Sub

    'Impression d'un état "SDD B2B 'automatique' à exécuter"
    Public Sub CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()
        ' Works on objTableDonnees, which must already be filled and must have a SOC_NOM column to
        ' receive company names.
        Dim drCurrent As DataRow
        '--- Table des sociétés
        Dim strSqlSoc As String = "SELECT DISTINCTROW SOC_CODE, SOC_NOM " & _
                                  "FROM SOCIETE "
        If gblnRestreindreSociete Then
            strSqlSoc += " WHERE SOCIETE.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If
        strSqlSoc += ";"
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(strSqlSoc, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        '--- Extension avec la société
        Dim intCodeSoc As Integer = 0
        Dim strSoc As String = ""
        For Each drCurrent In objTableDonnees.Rows
            If drCurrent.Item("SOC_CODE").ToString <> intCodeSoc Then
                ' DirectCast succeeds only if SOC_CODE holds a boxed Integer; any other numeric
                ' type throws InvalidCastException.
                Dim strFiltre As String = "SOC_CODE = " & DirectCast(drCurrent.Item("SOC_CODE"), Integer).ToString
                Dim strTri As String = "SOC_CODE"
                Dim drSocs As DataRow()
                drSocs = dt.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                ' As in the other report, an unknown company code sets Rapport to Nothing and
                ' leaves any names already copied in the table.
                If drSocs.Length = 0 Then
                    Rapport = Nothing
                    Exit Sub
                Else
                    intCodeSoc = CInt(drCurrent.Item("SOC_CODE"))
                    strSoc = drSocs(0).Item("SOC_NOM")
                End If
            End If
            drCurrent.Item("SOC_NOM") = strSoc
        Next

        ' The report gets the enriched table and the automatic-debit reminder delay as text.
        Rapport = New XR_SDD_PrelAutoAEcheance(objTableDonnees, CStr(gintDelaiRappelPrelAuto))
        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
    End Sub

#End Region

End Module
