' Rebuilds DataTableRequestType, the list of file formats (code and label) offered for the bank
' chosen in LookUpEditServeur and the direction chosen in cboSensOperation. The table is cleared
' and then filled from three sources in a fixed order. First come the formats configured for that
' bank's servers in the BPEURO database. Next come formats already used in past OPE_EBICS
' operations of the matching order type, read from the transmission module's database. Last, when
' the bank's list is not flagged as exhaustive, a built-in catalogue is added. Because each format
' is added only once, the first source that supplies a format decides its label; the method also
' sets the form fields strSensOperation and blnListeExhaustive, which other code may read.
Imports TurboDLL

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub subSWIFTNetRemplirRequestType()

        ' Clearing first means rows from a previously selected bank or direction cannot survive,
        ' and every later Find checks only against rows added during this call.
        DataTableRequestType.Clear()

        Dim rowEbics_EtebacFileFormat As DataRow
        Dim DTEbics_EtebacFileFormat As DataTable
        Dim cmdSql As String

        ' The join keeps only formats whose server belongs to the selected bank code. Every row
        ' carries its server's ListeExhaustive flag, so any row can supply it. Doubling single
        ' quotes keeps a code such as O'B inside the literal as 'O''B'.
        cmdSql = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                " Ebics_Etebac3_FileFormat.Sens AS Sens, " & _
                " Ebics_Serveur.ListeExhaustive AS ListeExhaustive " & _
                " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
               " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"

        ' strSensOperation is set here from the current selection so the filter uses the current
        ' direction. When no direction is selected it keeps its earlier value; while it is still
        ' Nothing, which equals neither "A" nor "R", formats for both directions are returned.
        If cboSensOperation.Text = "ALLER" Or cboSensOperation.EditValue.ToString = "FUL" Then
            strSensOperation = "A"
        ElseIf cboSensOperation.Text = "RETOUR" Or cboSensOperation.EditValue.ToString = "FDL" Then
            strSensOperation = "R"
        End If
        ' The Sens clause is appended before the terminator added just below, so this order must
        ' be kept.
        If strSensOperation = "A" Or strSensOperation = "R" Then
            cmdSql = cmdSql & " AND Sens = '" & strSensOperation & "'"
        End If

        cmdSql = cmdSql & " ; "

        DTEbics_EtebacFileFormat = Nothing
        ' Resetting before the query stops the previous bank's flag from carrying over when this
        ' bank returns no rows or the query gives Nothing.
        blnListeExhaustive = False
        ' The result may be Nothing, and the checks that follow handle that case.
        DTEbics_EtebacFileFormat = BaseDeDonnees.RecupererDonneesBase(cmdSql, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        If Not DTEbics_EtebacFileFormat Is Nothing Then
            If DTEbics_EtebacFileFormat.Rows.Count > 0 Then
                ' Only the first row's flag is read. When no row matches the bank code,
                ' blnListeExhaustive stays False.
                blnListeExhaustive = DTEbics_EtebacFileFormat.Rows(0).Item("ListeExhaustive")

                If DTEbics_EtebacFileFormat.Rows.Count Then
                    For Each rowEbics_EtebacFileFormat In DTEbics_EtebacFileFormat.Rows
                        ' Find looks up DataTableRequestType by its primary key, the format code.
                        ' Several servers of one bank can list the same format, so the join can
                        ' return it twice; only the first row's label is kept. For example, if two
                        ' servers both list pain.001.001.02.sct, there is one entry, with the
                        ' first server's label.
                        If DataTableRequestType.Rows.Find(rowEbics_EtebacFileFormat.Item("FileFormat").ToString) Is Nothing Then
                            DataTableRequestType.Rows.Add(rowEbics_EtebacFileFormat.Item("FileFormat").ToString, _
                                                          rowEbics_EtebacFileFormat.Item("FileFormatLibelle").ToString)
                        End If
                    Next
                End If

            End If
        End If

        ' The combo is tested again here rather than strSensOperation. So when no direction is
        ' selected, no history or catalogue rows are added, even if strSensOperation still holds
        ' an earlier "A" or "R".
        If cboSensOperation.Text = "ALLER" Or cboSensOperation.EditValue.ToString = "FUL" Then

            Dim rowEbics_ReQuestType As DataRow
            Dim DTEbics_RequestType As DataTable

            ' Formats already used in past FUL operations recorded in OPE_EBICS are offered even
            ' when the bank's configuration does not list them.
            cmdSql = "SELECT distinct FILE_FORMAT " & _
                        " FROM OPE_EBICS " & _
                        " WHERE ORDER_TYPE = 'FUL'"

            For Each rowEbics_ReQuestType In DataTableRequestType.Rows
                ' Each format already in the table is excluded. With one row pain.001.001.02.sct
                ' the query ends "WHERE ORDER_TYPE = 'FUL' AND OPE_EBICS.FILE_FORMAT <>
                ' 'pain.001.001.02.sct' ". These exclusions, together with DISTINCT, are what stop
                ' the unguarded Add below from repeating a key that is already present.
                cmdSql = cmdSql & " AND OPE_EBICS.FILE_FORMAT <> '" & rowEbics_ReQuestType.Item("FileName").ToString.Replace("'", "''") & "' "
            Next

            DTEbics_RequestType = Nothing
            ' This query runs against the transmission module's database, not BPEURO as in the
            ' first query.
            DTEbics_RequestType = BaseDeDonnees.RecupererDonneesBase(cmdSql, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            If DTEbics_RequestType IsNot Nothing Then
                For Each rowEbics_ReQuestType In DTEbics_RequestType.Rows
                    ' OPE_EBICS supplies no label, so history-only formats get an empty one. The
                    ' catalogue below will not replace it, because its Find then finds the row.
                    DataTableRequestType.Rows.Add(rowEbics_ReQuestType.Item("FILE_FORMAT").ToString, _
                                                  "")
                Next
            End If
        ElseIf cboSensOperation.Text = "RETOUR" Or cboSensOperation.EditValue.ToString = "FDL" Then

            ' RETOUR is the receiving direction. Its format list is completed from past FDL
            ' operations.
            'Remplissage du DataTable des fichiers en retour
            Dim rowEbics_ReQuestType As DataRow
            Dim DTEbics_RequestType As DataTable

            cmdSql = "SELECT distinct FILE_FORMAT " & _
                        " FROM OPE_EBICS " & _
                        " WHERE ORDER_TYPE = 'FDL'"

            ' Same exclusion as in the FUL branch, so the Adds below never repeat a key already
            ' listed from the bank configuration.
            For Each rowEbics_ReQuestType In DataTableRequestType.Rows
                cmdSql = cmdSql & " AND OPE_EBICS.FILE_FORMAT <> '" & rowEbics_ReQuestType.Item("FileName").ToString.Replace("'", "''") & "' "
            Next

            DTEbics_RequestType = Nothing
            ' As in the FUL branch, formats from past operations are read from the transmission
            ' module's database.
            DTEbics_RequestType = BaseDeDonnees.RecupererDonneesBase(cmdSql, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            If DTEbics_RequestType IsNot Nothing Then
                For Each rowEbics_ReQuestType In DTEbics_RequestType.Rows
                    DataTableRequestType.Rows.Add(rowEbics_ReQuestType.Item("FILE_FORMAT").ToString, _
                                                  "")
                Next
            End If
        End If

        ' Reached also when the first query found no rows, because the flag was reset to False. A
        ' bank with no configured formats therefore still gets the full catalogue for the selected
        ' direction.
        If blnListeExhaustive = False Then 'Gestion des ebics non conforme DSP

            ' The catalogue is split by direction in the same way as the history query, and
            ' nothing is added when no direction is selected.
            If cboSensOperation.Text = "ALLER" Or cboSensOperation.EditValue.ToString = "FUL" Then
                ' Each catalogue entry is guarded by Find, so a format already listed by the bank
                ' configuration or by history keeps its existing label. Only missing codes get the
                ' catalogue label.
                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.dco") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.dco", _
                                                  "Remise de LCR")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.dct") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.dct", _
                                                  "Remise de virement domestique France")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.dct.vfs") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.dct.vfs", _
                                                  "Remise de virement domestique de type fiscal")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.dda") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.dda", _
                                                  "Avis de prélèvement accéléré domestique France")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.ddd") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.ddd", _
                                                  "Avis de prélèvement domestique France")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.dtg") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.dtg", _
                                                  "Remise de télérèglement domestique France")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.ict") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.ict", _
                                                  "Remise de virement de trésorerie France (Intra groupe)")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb160.rne.rne") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb160.rne.rne", _
                                                  "Changement de numéro national émetteur")
                End If

                ' This entry uses the cfonb240 family, although the surrounding sending entries
                ' use cfonb160, cfonb320 and vcom400.
                If DataTableRequestType.Rows.Find("pain.xxx.cfonb240.bco") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb240.bco", _
                                                  "Réponse au relevé de LCR")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.vcom400.vct") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.vcom400.vct", _
                                                  "Remise de VCOM")
                End If

                If DataTableRequestType.Rows.Find("pain.xxx.cfonb320.xct") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb320.xct", _
                                                  "Remise de virement international")
                End If
                If DataTableRequestType.Rows.Find("pain.xxx.cfonb320.rft") Is Nothing Then
                    ' ChrW(160) inserts a non-breaking space. Inside a VB string literal the
                    ' doubled apostrophes are not an escape, so the label shows both of them.
                    DataTableRequestType.Rows.Add("pain.xxx.cfonb320.rft", _
                                                  "Remise de virement " & ChrW(160) & "''request for transfer'' MT101")
                End If


                ' These three entries use ISO 20022 message names (pain.001 and pain.008) rather
                ' than the pain.xxx prefix used above, and they are checked by the same exact-key
                ' Find.
                If DataTableRequestType.Rows.Find("pain.001.001.02.sct") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.001.001.02.sct", _
                                                  "Remise de virement SEPA")
                End If
                If DataTableRequestType.Rows.Find("pain.008.001.02.sdd") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.008.001.02.sdd", _
                                                  "Remise de SDD CORE")
                End If
                If DataTableRequestType.Rows.Find("pain.008.001.02.sbb") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.008.001.02.sbb", _
                                                  "Remise de SDD B to B")
                End If
            ElseIf cboSensOperation.Text = "RETOUR" Or cboSensOperation.EditValue.ToString = "FDL" Then

                ' Receiving-direction catalogue. Several codes below share a label such as "Relevé
                ' de compte", so the label does not identify a format; only the key does.
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb560.zenmevel") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb560.zenmevel", _
                                                  "Accusé de réception applicatif")
                End If

                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.rep") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.rep", _
                                                  "Relevé de compte intraday")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm", _
                                                  "Relevé de compte")
                End If
                ' The stm variants with suffixes .exd, .exm, .exp, .exs and .mvj are separate
                ' keys, each with its own Find, so each can appear alongside plain stm.
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm.exd") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm.exd", _
                                                  "Relevé de compte")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm.exm") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm.exm", _
                                                  "Relevé de compte")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm.exp") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm.exp", _
                                                  "Relevé de compte")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm.exs") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm.exs", _
                                                  "Relevé de compte")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb120.stm.mvj") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb120.stm.mvj", _
                                                  "Relevé de compte")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.act") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.act", _
                                                  "Relevé de virement reçu")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.act.vrc") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.act.vrc", _
                                                  "Relevé de virement reçu")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.apr") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.apr", _
                                                  "Relevé de prélèvement reçu")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.ard") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.ard", _
                                                  "Relevé de prélèvement reçu")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rch") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rch", _
                                                  "Relevé de chèque impayé")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rco") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rco", _
                                                  "Relevé de LCR impayé")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rct") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rct", _
                                                  "Relevé de LCR impayé")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rpr") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rpr", _
                                                  "Relevé de prélèvement rejeté")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rsd") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rsd", _
                                                  "Relevé de prélèvement rejeté")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.rtg") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.rtg", _
                                                  "Relevé de télérèglement rejeté")
                End If
                ' Find matches the exact key, so pco.rdm and pco are two entries even though they
                ' carry the same label.
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.pco.rdm") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.pco.rdm", _
                                                  "Règlement des LCR par échéance")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.pco") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.pco", _
                                                  "Règlement des LCR par échéance")
                End If
                If DataTableRequestType.Rows.Find("camt.xxx.cfonb240.cai") Is Nothing Then
                    DataTableRequestType.Rows.Add("camt.xxx.cfonb240.cai", _
                                                  "Relevé de changement de domiciliation")
                End If

                ' This pain-prefixed status report is listed for the receiving direction and, like
                ' the entries before it, is added only when it is absent.
                If DataTableRequestType.Rows.Find("pain.002.001.02.zenmevel") Is Nothing Then
                    DataTableRequestType.Rows.Add("pain.002.001.02.zenmevel", _
                                                  "Payment Status Report")
                End If
            End If

        End If

    End Sub

End Class
