' Exports every bank domiciliation in the company database to a semicolon-separated text file and
' records each exported row in the import report. ExporterSocietes opens the Access database found
' in CheminBDD and reads domiciliations joined to their company. It fills an in-memory table
' shaped by a fixed column list, then writes that table as a header plus one line per row to the
' target path held in Main. For each row it also looks up issuer numbers and activation flags in
' NO_EMETTEUR. The function returns "OK" on success, or the exception message after logging it and
' showing an error box.
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports DevExpress
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Public Module ExportSocieteHelper
    Public Function ExporterSocietes(ByVal CheminBDD As String) As String

        Try
            ' Done before the database is opened, so the earlier report file is gone even when the
            ' export later fails.
            If File.Exists(Main.gstrCheminRapportImportation) Then
                File.Delete(Main.gstrCheminRapportImportation)
            End If

            ' This list is both the schema of tblExport and the header line of the output file,
            ' written verbatim; its order fixes the column order of every data line, and a name
            ' added here but never filled below is written as an empty field.
            Dim strExportColumns As String = "SOC_NOM;SOC_AD1;SOC_AD2;SOC_CP;SOC_VILLE;SOC_SIRET;DOS_SIEGE;DOS_INTITULE;DOS_DEVISE;DOS_NB_DECIMALE;DOS_SOLDE_INI;DOS_IBAN;DOS_BIC;DOS_ICS_B2C;DOS_ICS_B2B;SCT_ACTIVE;PORTEFEUILLE_ACTIVE;VIRINT_ACTIVE"
            Dim arrExportColomns As String() = strExportColumns.Split(";"c)

            Dim tblExport As New DataTable

            ' Columns are added without a type, so they are String columns and every value
            ' assigned below is stored as its text form.
            For cnt = 0 To arrExportColomns.Length - 1
                tblExport.Columns.Add(arrExportColomns(cnt))
            Next

            Dim tblSociete As DataTable = Nothing

            Dim strConn As String = String.Format("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";data source={0};persist security info=false", _
                  Path.Combine(CheminBDD, "SE_SOCW.accdb"))


            ' The Using block disposes the connection even when a query throws; the explicit Close
            ' further down runs only on the success path.
            Using cnxMySetting As New OleDbConnection(strConn)
                cnxMySetting.Open()
                Try

                    ' The LEFT JOIN yields one row per DOMICILIATION_SOCIETE record, so a company
                    ' with several domiciliations gives several export lines, and a domiciliation
                    ' whose SOC_CODE has no company row still gets a line with empty SOC_ fields.
                    tblSociete = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE LEFT JOIN SOCIETE ON DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE",
                                                        ListeModule.ModuleSociete.BDD(), False, cnxMySetting, -1, Nothing, Nothing)

                    ' A Nothing or empty result skips the loop; no file is then written and the
                    ' recap reports 0.
                    If Not tblSociete Is Nothing AndAlso tblSociete.Rows.Count > 0 Then

                        For i = 0 To tblSociete.Rows.Count - 1

                            ' This code is inserted without quotes into the WHERE clauses of the
                            ' NO_EMETTEUR lookups below.
                            Dim strDos_Code As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_CODE"), False, True)

                            Dim nvRow As DataRow = tblExport.NewRow
                            nvRow("SOC_NOM") = tblSociete.Rows(i)("SOC_NOM")
                            nvRow("SOC_AD1") = tblSociete.Rows(i)("SOC_AD1")
                            nvRow("SOC_AD2") = tblSociete.Rows(i)("SOC_AD2")
                            nvRow("SOC_CP") = tblSociete.Rows(i)("SOC_CP")
                            nvRow("SOC_VILLE") = tblSociete.Rows(i)("SOC_VILLE")
                            ' The SIRET field is written with a leading tab character, so in the
                            ' file it reads as a tab followed by the number.
                            nvRow("SOC_SIRET") = vbTab & tblSociete.Rows(i)("SOC_SIRET")
                            nvRow("DOS_SIEGE") = tblSociete.Rows(i)("DOS_SIEGE")
                            nvRow("DOS_INTITULE") = tblSociete.Rows(i)("DOS_INTITULE")
                            nvRow("DOS_DEVISE") = tblSociete.Rows(i)("DOS_DEVISE")
                            ' Source and export names differ here: DOS_NBDECIMALE in the database,
                            ' DOS_NB_DECIMALE in the file.
                            nvRow("DOS_NB_DECIMALE") = tblSociete.Rows(i)("DOS_NBDECIMALE")
                            nvRow("DOS_SOLDE_INI") = tblSociete.Rows(i)("DOS_SOLDE_INI")

                            Dim strDOS_IBAN As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_IBAN"), False, True)
                            ' When no IBAN is stored, one is derived from the RIB parts
                            ' concatenated in bank, branch, account, key order, plus the country
                            ' code; e.g. bank 12345, branch 67890, account 00012345678 and key 12
                            ' are passed as the single string 12345678900001234567812.
                            If General.IsEmpty(strDOS_IBAN, True) Then
                                Dim strBanque As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_CB"), False, True)
                                Dim strGuichet As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_CG"), False, True)
                                Dim strCompte As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_COMPTE"), False, True)
                                Dim strCle As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_CLERIB"), False, True)
                                Dim strCodePays As String = General.TransformeCStr(tblSociete.Rows(i)("DOS_CODEPAYS"), False, True)

                                strDOS_IBAN = General.getIBANFromRIB(strBanque & strGuichet & strCompte & strCle, strCodePays)
                            End If

                            nvRow("DOS_IBAN") = strDOS_IBAN
                            nvRow("DOS_BIC") = tblSociete.Rows(i)("DOS_BIC")

                            ' The B2C and B2B identifiers come from the same NO_EMETTEUR column
                            ' and differ only in the APPL_CODE filter, SDD for B2C and B2B for
                            ' B2B.
                            nvRow("DOS_ICS_B2C") = General.TransformeCStr(RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "NO_EMETTEUR",
                                                                                       "DOS_EMETTEUR", "DOS_CODE = " & strDos_Code & " AND APPL_CODE = 'SDD'", False, ""), False, True)
                            nvRow("DOS_ICS_B2B") = General.TransformeCStr(RecupererDonneeChamp(ListeModule.ModuleSociete.BDD(), "NO_EMETTEUR",
                                                                                       "DOS_EMETTEUR", "DOS_CODE = " & strDos_Code & " AND APPL_CODE = 'B2B'", False, ""), False, True)

                            ' Each flag below is True when at least one NO_EMETTEUR row exists for
                            ' this dossier with the given APPL_CODE; these three queries run on
                            ' the open connection once per exported row.
                            Dim blnSCT As Boolean = False
                            Dim tbl As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM NO_EMETTEUR WHERE DOS_CODE = " & strDos_Code & " AND APPL_CODE = 'SCT'",
                                                                        ListeModule.ModuleSociete.BDD(), False, cnxMySetting, -1, Nothing, Nothing)
                            If Not tbl Is Nothing AndAlso tbl.Rows.Count > 0 Then
                                blnSCT = True
                            End If

                            Dim blnPortefeuille As Boolean = False
                            Dim tblPorte As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM NO_EMETTEUR WHERE DOS_CODE = " & strDos_Code & " AND APPL_CODE = 'TPFW'",
                                                                             ListeModule.ModuleSociete.BDD(), False, cnxMySetting, -1, Nothing, Nothing)
                            If Not tblPorte Is Nothing AndAlso tblPorte.Rows.Count > 0 Then
                                blnPortefeuille = True
                            End If

                            Dim blnVirint As Boolean = False
                            Dim tblVirint As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM NO_EMETTEUR WHERE DOS_CODE = " & strDos_Code & " AND APPL_CODE = 'VIRINT'",
                                                                             ListeModule.ModuleSociete.BDD(), False, cnxMySetting, -1, Nothing, Nothing)
                            If Not tblVirint Is Nothing AndAlso tblVirint.Rows.Count > 0 Then
                                blnVirint = True
                            End If

                            ' Flags are stored as the literal strings True and False, which is
                            ' exactly how they appear in the file.
                            nvRow("SCT_ACTIVE") = If(blnSCT, "True", "False")
                            nvRow("PORTEFEUILLE_ACTIVE") = If(blnPortefeuille, "True", "False")
                            nvRow("VIRINT_ACTIVE") = If(blnVirint, "True", "False")

                            tblExport.Rows.Add(nvRow)
                        Next
                    End If

                Catch ex As Exception
                    Throw
                End Try

                ' An error while reading is passed on to the outer handler, so no file is written
                ' and no rows are counted.
                If Not tblExport Is Nothing AndAlso tblExport.Rows.Count > 0 Then

                    Dim file = Path.Combine(Main.gstrCheminFichierCible, Main.gstrNomFichierExp)

                    ' Opened with append False, so an existing export file of the same name is
                    ' overwritten; text is encoded with the Windows-1252 code page.
                    Using sw As New System.IO.StreamWriter(Path.Combine(Main.gstrCheminFichierCible, Main.gstrNomFichierExp), False, System.Text.Encoding.GetEncoding(1252))

                        'Write Header
                        sw.WriteLine(strExportColumns)

                        'Write Data
                        For r = 0 To tblExport.Rows.Count - 1

                            ' Each line joins all column values in tblExport order with a
                            ' semicolon after each; a DBNull cell appends nothing, leaving an
                            ' empty field.
                            Dim strListColumns As New StringBuilder

                            For c = 0 To tblExport.Columns.Count - 1

                                strListColumns.Append(tblExport.Rows(r)(c)).Append(";")

                            Next

                            ' Drops the trailing semicolon: 18 columns produce 18 values and 17
                            ' separators.
                            strListColumns.Remove(strListColumns.Length - 1, 1)

                            sw.WriteLine(strListColumns.ToString)

                            ' One report entry per written line, always marked correct;
                            ' intIndexLigne is the zero-based row index, so entry 0 matches the
                            ' first data line, which is the second line of the file after the
                            ' header.
                            Dim entree As New EntreeRapport

                            entree.BIC = General.TransformeCStr(tblExport.Rows(r)("DOS_BIC"), False, True)
                            entree.commentaire = "Traitement correct"
                            entree.ajouterMessage("Traitement correct")
                            entree.IBAN = General.TransformeCStr(tblExport.Rows(r)("DOS_IBAN"), False, True)
                            entree.intIndexLigne = r
                            entree.isCorrect = True
                            entree.nomFichier = Path.Combine(Main.gstrCheminFichierCible, Main.gstrNomFichierExp)
                            ' The label joins SOC_NOM and DOS_INTITULE with a spaced dash between
                            ' them.
                            entree.raisonSociale = General.TransformeCStr(tblExport.Rows(r)("SOC_NOM"), False, True) & " - " & General.TransformeCStr(tblExport.Rows(r)("DOS_INTITULE"), False, True)

                            entree.Write()

                        Next

                    End Using
                End If

                cnxMySetting.Close()

            End Using

            ' tblExport is created before the connection opens, so the count written is its row
            ' count, 0 when nothing was read; this recap is reached only when no exception
            ' occurred.
            Dim recap As New clsRecapRapport("Nombre de comptes exportés", If(tblExport Is Nothing, "0", General.TransformeCStr(tblExport.Rows.Count, False, True)))

            recap.Write()

        Catch ex As Exception
            ' Any failure, including the one rethrown from the read, ends here: it is logged with
            ' message and stack trace, shown in an error box, and its message is returned in place
            ' of OK, so callers tell success by comparing the result with OK.
            General.wLog("Erreur lors de l'exportation des sociétés : " & ex.Message & ex.StackTrace)
            XtraMessageBox.Show("Erreur lors de l'exportation : " & ex.Message, "Erreur lors de l'exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return ex.Message
        End Try

        Return "OK"

    End Function

End Module
