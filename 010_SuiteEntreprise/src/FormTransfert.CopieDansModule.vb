' Copies elements (clients, destinataires or bénéficiaires) from the module in use, either by
' linking them to other companies or by recreating them in another module. Enregistrer builds one
' INSERT per missing company link and runs them all in a single ExecuterTransaction.
' EnregistrerDansAutreModule and ExecuterCopieDansModule instead recreate the bank, the element
' and its account in the destination module, row by row. Both paths use the ValiderElement* checks
' first, so an element already present is logged as a warning and skipped. Progress is reported
' through BarCopieVers and LabelCopieVers, and a summary line goes to the log.
Imports TurboDLL.General

Partial Public Class FormTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Copie vers comptable"

    ''' <summary>
    ''' Returns True when the element is not yet linked to company intIdSoc2 in the link table of
    ''' the current module, and False when a link row already exists, so callers read True as "safe
    ''' to insert".
    ''' </summary>
    Private Function ValiderElement(ByVal intIdSoc2 As Integer, ByVal intIdElement As Integer) As Boolean
        Dim strRequete As String = ""
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                strRequete = "SELECT SOCIETE_CLIENT.ID_CLIENT " & _
                " FROM SOCIETE_CLIENT " & _
                " WHERE SOCIETE_CLIENT.SOC_CODE=" & intIdSoc2 & _
                " AND SOCIETE_CLIENT.ID_CLIENT = " & intIdElement & ";"
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "SELECT SOCIETE_DESTINATAIRE.ID_DEST " & _
                " FROM SOCIETE_DESTINATAIRE " & _
                " WHERE SOCIETE_DESTINATAIRE.SOC_CODE=" & intIdSoc2 & _
                " AND SOCIETE_DESTINATAIRE.ID_DEST = " & intIdElement & ";"
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule
                strRequete = "SELECT SOCIETE_BENEFICIAIRE.ID_BENEF " & _
                 " FROM SOCIETE_BENEFICIAIRE " & _
                 " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE=" & intIdSoc2 & _
                 " AND SOCIETE_BENEFICIAIRE.ID_BENEF = " & intIdElement & ";"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule
                strRequete = "SELECT SOCIETE_BENEFICIAIRE.ID_BENEF " & _
                 " FROM SOCIETE_BENEFICIAIRE " & _
                 " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE=" & intIdSoc2 & _
                 " AND SOCIETE_BENEFICIAIRE.ID_BENEF = " & intIdElement & ";"
        End Select
        Dim dataSource As New DataTable
        ' VIREUR and MT101 look up their links in the VIRINT database rather than under their own
        ' module key, matching where Enregistrer later writes their inserts.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule Or TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            dataSource = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            dataSource = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.General.gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
        End If

        If dataSource.Rows.Count <> 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Detects a duplicate in the destination module by content rather than by ID: an element
    ''' linked to the selected company whose code, name and IBAN all match. It returns True only
    ''' when no such row is found.
    ''' </summary>
    Private Function ValiderElementInModule(ByVal moduleDestinataire As String, ByVal ID As Integer, ByVal CODE As String, ByVal RS As String, ByVal IBAN As String) As Boolean
        Dim strRequete As String = ""
        Dim intIdSoc2 As Integer = General.gintSocieteSelectionne
        Select Case moduleDestinataire

            ' Each free-text value has its single quotes doubled before being placed in the SQL
            ' literal, so a name such as O'Neil does not end the string early.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strRequete = "SELECT D.ID_DEST " & _
                " FROM DESTINATAIRE AS D, DOMICILIATION_DESTINATAIRE AS DD, SOCIETE_DESTINATAIRE AS SD" & _
                " WHERE D.ID_DEST=DD.ID_DEST AND D.ID_DEST=SD.ID_DEST AND SD.SOC_CODE=" & intIdSoc2 & _
                " AND D.DEST_CODE='" & Replace(CODE, "'", "''") & "'" & _
                " AND D.DEST_RS = '" & Replace(RS, "'", "''") & "'" & _
                " AND DD.DOD_IBAN ='" & Replace(IBAN, "'", "''") & "';"
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strRequete = "SELECT B.ID_BENEF " & _
                " FROM BENEFICIAIRE AS B, DOMICILIATION_BENEFICIAIRE AS DB, SOCIETE_BENEFICIAIRE AS SB" & _
                " WHERE B.ID_BENEF=DB.ID_BENEF AND B.ID_BENEF=SB.ID_BENEF AND SB.SOC_CODE=" & intIdSoc2 & _
            " AND B.BENEF_CODE='" & Replace(CODE, "'", "''") & "'" & _
                " AND B.BENEF_RS = '" & Replace(RS, "'", "''") & "'" & _
                " AND DB.DOB_IBAN ='" & Replace(IBAN, "'", "''") & "';"
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                strRequete = "SELECT B.ID_BENEF " & _
                " FROM BENEFICIAIRE AS B, DOMICILIATION_BENEFICIAIRE AS DB, SOCIETE_BENEFICIAIRE AS SB" & _
                " WHERE B.ID_BENEF=DB.ID_BENEF AND B.ID_BENEF=SB.ID_BENEF AND SB.SOC_CODE=" & intIdSoc2 & _
                " AND B.BENEF_CODE='" & Replace(TurboDLL.General.CutString(CODE, 35), "'", "''") & "'" & _
                " AND B.BENEF_RS = '" & Replace(TurboDLL.General.CutString(RS, 35), "'", "''") & "'" & _
                " AND DB.DOB_IBAN ='" & Replace(IBAN, "'", "''") & "';"
        End Select
        Dim dataSource As New DataTable
        dataSource = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, moduleDestinataire, True, Nothing, -1, Nothing, Nothing)
        If dataSource.Rows.Count <> 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the link INSERT for an explicitly given module and always links to the globally
    ''' selected company. The numeric IDs are written as quoted literals.
    ''' </summary>
    Private Function CreerRequeteModule(ByVal ValeurModule As String, ByVal intIdElement As Integer) As String
        Dim strRequete As String = ""
        Dim intIdSoc2 As Integer = General.gintSocieteSelectionne
        Select Case ValeurModule
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                strRequete = "INSERT INTO SOCIETE_CLIENT ( SOC_CODE, ID_CLIENT ) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
        End Select

        Return strRequete
    End Function
    ''' <summary>
    ''' Same link INSERT as CreerRequeteModule, but keyed on the current module and on the company
    ''' passed in, which lets Enregistrer target each company in turn.
    ''' </summary>
    Private Function CreerRequete(ByVal intIdSoc2 As Integer, ByVal intIdElement As Integer) As String
        Dim strRequete As String = ""
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                strRequete = "INSERT INTO SOCIETE_CLIENT ( SOC_CODE, ID_CLIENT ) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strRequete = "INSERT INTO SOCIETE_DESTINATAIRE ( SOC_CODE, ID_DEST) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF) VALUES ( '" & intIdSoc2 & "', '" & intIdElement & "');"
        End Select

        Return strRequete
    End Function
    ''' <summary>
    ''' Links every row of DataTable2 to one company, or to every listed company when the combo
    ''' holds "-1". It returns False if the transaction reports a different number of executed
    ''' statements than were queued.
    ''' </summary>
    Private Function Enregistrer(ByVal intIdSoc2 As Integer) As Boolean
        Dim intNbTotal As Integer = DataTable2.Rows.Count
        ' In "all companies" mode the progress total counts one step per row per real company,
        ' leaving out the "-1" entry; for example 10 rows and 4 combo items give 10 × 3 = 30.
        If cboSociete2.SelectedValue.ToString() = "-1" Then
            intNbTotal = intNbTotal * (cboSociete2.Items.Count - 1)
        End If
        InitProgressBar(intNbTotal)
        Dim dataRow As DataRow
        Dim ListeReqInsert As New List(Of String)
        Dim intNumElem As Integer = 0
        Dim intNbInsert As Integer = 0
        For Each dataRow In DataTable2.Rows

            Dim intID As Integer = dataRow("ID")
            ' The first duplicate check always uses intIdSoc2. When it fails, the row counts one
            ' progress step and is skipped for every company.
            If Not ValiderElement(intIdSoc2, intID) Then
                TurboDLL.General.AddErreurSev2ToLog("WARNING Copie vers societe " & cboSociete2.Text & "; Element deja present: " & dataRow("ID").ToString & " " & dataRow("CODE").ToString & " " & dataRow("RS").ToString)
                intNumElem += 1
                BarCopieVers.PerformStep()
                BarCopieVers.Update()
                LabelCopieVers.Text = intNumElem & " sur " & intNbTotal
                Continue For
            End If

            If cboSociete2.SelectedValue.ToString() = "-1" Then
                For Each rowView As DataRowView In cboSociete2.Items
                    If rowView.Row("SOC_CODE").ToString() <> "-1" Then
                        ' Companies where the element is already linked are skipped silently,
                        ' without a log line or a progress step, so the bar may stop short of
                        ' intNbTotal.
                        If ValiderElement(rowView.Row("SOC_CODE"), intID) Then
                            ListeReqInsert.Add(CreerRequete(rowView.Row("SOC_CODE"), intID))
                            intNbInsert += 1
                            intNumElem += 1
                            BarCopieVers.PerformStep()
                            BarCopieVers.Update()
                            LabelCopieVers.Text = intNumElem & " sur " & intNbTotal
                        End If
                    End If
                Next
            Else
                ListeReqInsert.Add(CreerRequete(intIdSoc2, intID))
                intNbInsert += 1
                intNumElem += 1
                BarCopieVers.PerformStep()
                BarCopieVers.Update()
                LabelCopieVers.Text = intNumElem & " sur " & intNbTotal
            End If
        Next
        ' All inserts run as one transaction. VIREUR, VIRINT and MT101 share the VIRINT database,
        ' and the other modules use their own.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule Or _
        TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule Or _
        TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            If TurboDLL.BaseDeDonnees.ExecuterTransaction(ListeReqInsert.ToArray(), TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD()) <> intNbInsert Then
                Return False
            End If
        ElseIf TurboDLL.BaseDeDonnees.ExecuterTransaction(ListeReqInsert.ToArray(), TurboDLL.General.gstrModuleSelectionne) <> intNbInsert Then
            Return False
        End If
        ' This is reached only after a successful transaction, so the caption changes only when
        ' the copy has been committed.
        btnQuitter.Text = "Terminer"

        TurboDLL.General.AddErreurSev2ToLog("RAPPORT Copie vers " & cboSociete2.Text & ": copies effectuees (" & intNbInsert & " / " & intNbTotal & ")")
        Return True
    End Function
    ''' <summary>
    ''' Copies each row of DataTableModuleDest into the module chosen in cboModules. Rows already
    ''' present there are logged and skipped. The function returns True even when some copies fail;
    ''' the success count appears only in LabelCopieVers0 and the log.
    ''' </summary>
    Private Function EnregistrerDansAutreModule() As Boolean
        Dim ModuleDestinataire As String = cboModules.EditValue.ToString
        Dim dataRow As DataRow
        Dim intNbTotal As Integer
        Dim intNbOK As Integer
        Dim intNumElem As Integer = 0
        intNbOK = 0
        intNbTotal = DataTableModuleDest.Rows.Count
        InitProgressBar(intNbTotal)
        For Each dataRow In DataTableModuleDest.Rows
            If Not ValiderElementInModule(ModuleDestinataire, dataRow("ID"), dataRow("CODE"), dataRow("RS"), dataRow("IBAN")) Then
                TurboDLL.General.AddErreurSev2ToLog("WARNING copie vers module " & ModuleDestinataire & "; Element deja present: " & dataRow("ID").ToString & " " & dataRow("CODE").ToString & " " & dataRow("RS").ToString & " " & dataRow("IBAN").ToString)
            Else
                ' Only copies that ExecuterCopieDansModule reports as successful add to intNbOK.
                ' The progress bar below advances for every row, whether skipped, failed or
                ' copied.
                If ExecuterCopieDansModule(ModuleDestinataire, dataRow) Then
                    intNbOK += 1
                End If
            End If
            BarCopieVers.PerformStep()
            BarCopieVers.Update()
            intNumElem += 1
            LabelCopieVers.Text = intNumElem & " sur " & intNbTotal
        Next
        LabelCopieVers0.Text = "Copie (" & intNbOK & " sur " & intNbTotal & ") :"
        TurboDLL.General.AddErreurSev2ToLog("RAPPORT Copie vers " & ModuleDestinataire & ": copies effectuees (" & intNbOK & " / " & intNbTotal & ")")
        Return True
    End Function

#End Region

#Region "Copie dans un autre module"
    ''' <summary>
    ''' Recreates one element in moduleDest. A row marked "MULTIPLE" is expanded into one copy per
    ''' domiciliation found in the source module. Any other row adds the bank, then the destinataire
    ''' or bénéficiaire, then the account, passing _strAGENCE as the agency.
    ''' </summary>
    Public Function ExecuterCopieDansModule(moduleDest As String, data As DataRow, Optional ByVal _strAGENCE As String = "") As Boolean
        ' The check is case-insensitive because of ToUpper. Recursion ends as long as the IBAN
        ' read back from the database does not itself contain "MULTIPLE".
        If data("IBAN").ToString.ToUpper.Contains("MULTIPLE") Then

            Dim request As String = ""
            Select Case TurboDLL.General.gstrModuleSelectionne
                Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                    request = "SELECT (DOC_CB + DOC_CG + DOC_COMPTE + DOC_CLERIB) AS RIB, DOC_AGENCE FROM DOMICILIATION_CLIENT WHERE ID_CLIENT = " & data("ID").ToString & ";"
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                    request = "SELECT DOD_IBAN, DOD_AGENCE FROM DOMICILIATION_DESTINATAIRE WHERE ID_DEST = " & data("ID").ToString & ";"
                Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                    request = "SELECT DOB_IBAN, DOB_AGENCE FROM DOMICILIATION_BENEFICIAIRE WHERE ID_BENEF = " & data("ID").ToString & ";"
            End Select

            ' Domiciliations are read from the source module's database, not moduleDest. Column 0
            ' holds the RIB or IBAN and column 1 the agency, whatever the table.
            Dim dtRib As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(request, TurboDLL.General.gstrModuleSelectionne, True, Nothing, -1, Nothing, Nothing)
            Dim strIBAN As String ''iban
            Dim strAGENCEe As String
            For Each InR As DataRow In dtRib.Rows

                strIBAN = InR(0).ToString
                strAGENCEe = InR(1).ToString ''AGENCE

                ' A 23-character value is a bare RIB (the Portefeuille branch concatenates four
                ' RIB parts). The result of GeneralControlerIban on "FR00" plus the RIB is
                ' inserted between "FR" and the RIB, the layout of a French IBAN, where check
                ' digits follow the country code.
                If strIBAN.Length = 23 Then
                    strIBAN = "FR" & TurboDLL.General.GeneralControlerIban("FR00" & strIBAN) & strIBAN
                End If

                ' This writes into the caller's DataRow, so after the loop that row holds the last
                ' domiciliation's IBAN instead of the "MULTIPLE" marker.
                data("IBAN") = strIBAN

                ' The first failing domiciliation stops the loop and returns False. Copies already
                ' made for earlier domiciliations are not undone here.
                If Not ExecuterCopieDansModule(moduleDest, data, strAGENCEe) Then Return False

            Next
        Else

            ''BANQUE
            Dim interBQ As Integer = AjouterBanque(moduleDest, data("IBAN"))
            ' AjouterBanque's -1 is the only failure this branch reports. The results of
            ' AjouterDestOuBenef and AjouterCompte do not change the return value.
            If interBQ = -1 Then Return False

            ''DEST || BENEF
            Dim interDestBenef As Integer = AjouterDestOuBenef(moduleDest, data)

            ''COMPTE
            AjouterCompte(moduleDest, interDestBenef, data, interBQ, _strAGENCE)

        End If

        ' True is also returned when a "MULTIPLE" row finds no domiciliations, because the loop
        ' then makes no copy at all.
        Return True
    End Function

#End Region


End Class
