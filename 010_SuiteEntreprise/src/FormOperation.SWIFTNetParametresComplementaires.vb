' Loads, shows and saves the SWIFTNet extra parameters of an operation, and sets up the operation
' form when a server is picked. The SWIFTNet routine reads a PARAM_DIVERS chain into
' _ParamDiversSWIFTNet and seeds eleven defaults when that chain is empty. It copies each
' key/value pair into DataTableSWIFTNetParametresComplementaires for the grid, and the grid's
' RowUpdated handler writes edits back into the same chain object. The server handler reads the
' chosen row's TYPE_SERVEUR, PAYS and CODE_BANQUE columns and, depending on strForm, picks the tab
' page, refills the direction combo, loads EBICS file formats from the BPEURO database into
' DataTableFileFormat and presets direction, record size and format from strTypeOperation. For an
' existing operation it then writes back the direction and size it saved on entry.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

#Region "GESTION SWIFTNet"

#End Region

#End Region

#Region "Remplir Les Champs SWIFTNet"

#Region "Paramétrage SWIFTNet"

    Private Sub subSWIFTNetRemplirParametresComplementaires()

        ' Binding first and then clearing keeps the grid on the same table instance that the loop
        ' below fills, and drops rows left from a previous server.
        GCSWIFTNetParametresComplementaires.DataSource = DataTableSWIFTNetParametresComplementaires
        DataTableSWIFTNetParametresComplementaires.Clear()

        ' Each call replaces _ParamDiversSWIFTNet with a new chain read for OPE_SWIFT /
        ' PARAM_DIVERS, so the grid always shows this chain's keys and not those of an earlier
        ' object.
        _ParamDiversSWIFTNet = New TurboDLL.General.Chaine(TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, "OPE_SWIFT", "PARAM_DIVERS", False)

        ' An empty chain is seeded before the loop, so in that case the grid gets exactly the
        ' eleven default rows.
        If _ParamDiversSWIFTNet.ToHashTable.Count = 0 Then
            subSWIFTNetAjouterParametresComplementaires()
        End If

        Dim strParamSWIFT As String
        Dim rowParamSWIFT As DataRow
        ' One row per key: Type holds the key and Valeur the value read back through GetValeur; on
        ' a seeded chain the key PRIORITY gives Type "PRIORITY" and Valeur "NORMAL".
        For Each strParamSWIFT In _ParamDiversSWIFTNet.ToHashTable.Keys
            rowParamSWIFT = DataTableSWIFTNetParametresComplementaires.NewRow
            rowParamSWIFT.Item("Type") = strParamSWIFT
            rowParamSWIFT.Item("Valeur") = _ParamDiversSWIFTNet.GetValeur(strParamSWIFT)
            DataTableSWIFTNetParametresComplementaires.Rows.Add(rowParamSWIFT)
        Next

        GVSWIFTNetParametresComplementaires.RefreshData()

        ' When the view reports no rows after the refresh, the backing table is emptied as well
        ' and the view refreshed again, so view and table agree.
        If GVSWIFTNetParametresComplementaires.RowCount = 0 Then
            DataTableSWIFTNetParametresComplementaires.Clear()
            GVSWIFTNetParametresComplementaires.RefreshData()
        End If

    End Sub

    ''' <summary>
    ''' Seeds eleven keys into the current chain: the flag keys get the string "FALSE", PRIORITY
    ''' gets "NORMAL" and the rest get an empty string. It must run after _ParamDiversSWIFTNet has
    ''' been created, because it adds into that object.
    ''' </summary>
    Private Sub subSWIFTNetAjouterParametresComplementaires()

        _ParamDiversSWIFTNet.Add("TRANSFERDESCRIPTION", "")
        _ParamDiversSWIFTNet.Add("FILEDESCRIPTION", "")
        _ParamDiversSWIFTNet.Add("NONREPUDIATION", "FALSE")
        _ParamDiversSWIFTNet.Add("SIGN", "FALSE")
        _ParamDiversSWIFTNet.Add("PRIORITY", "NORMAL")
        _ParamDiversSWIFTNet.Add("ACKINDICATOR", "FALSE")
        _ParamDiversSWIFTNet.Add("ACKRESPONDER", "")
        _ParamDiversSWIFTNet.Add("ACKREQUESTTYPE", "")
        _ParamDiversSWIFTNet.Add("COPYINDICATOR", "FALSE")
        _ParamDiversSWIFTNet.Add("AUTHNOTIFIND", "FALSE")
        _ParamDiversSWIFTNet.Add("SIGNATUREMETHOD", "")

    End Sub

    ''' <summary>
    ''' Writes the edited values back into _ParamDiversSWIFTNet keyed by Type, so the chain carries
    ''' the edits and the DataTable is only the display. Both values are read from whichever row has
    ''' focus when the event fires, not from e.
    ''' </summary>
    Private Sub GVSWIFTNetParametresComplementaires_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GVSWIFTNetParametresComplementaires.RowUpdated

        Dim strType As String = CStr(GVSWIFTNetParametresComplementaires.GetFocusedRowCellValue("Type"))
        Dim strValeur As String = CStr(GVSWIFTNetParametresComplementaires.GetFocusedRowCellValue("Valeur"))
        _ParamDiversSWIFTNet.Chaine(strType) = strValeur

    End Sub

#End Region

#End Region

#Region "ComboBox"

#Region "LookUpEdit"

    ''' <summary>
    ''' Runs on EditValueChanged of LookUpEditServeur, in three passes. First comes tab and format
    ''' setup when strForm is "Operation". Then come presets from strTypeOperation for the
    ''' default-operation modes. Last, saved direction and size are put back when intIdOperation is
    ''' not -1. Later passes can override values that earlier passes set.
    ''' </summary>
    Private Sub LookUpEditServeur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditServeur.EditValueChanged

        Dim strReq As String

        ' Direction and size are saved before any combo is refilled or reset below. The Operation
        ' branch filters file formats on this saved direction, and both values are written back
        ' near the end for an existing operation.
        strSensOperation = cboSensOperation.GetColumnValue("SENS_TRANSFERT")

        strTailleOperation = cboTailleOperation.Text

        If LookUpEditServeur.GetColumnValue("ID_SERVEUR") IsNot Nothing Then
            ' A non-numeric ID_SERVEUR makes this Integer conversion throw; an empty server
            ' selection gives intIdServeur 0.
            intIdServeur = CType(LookUpEditServeur.GetColumnValue("ID_SERVEUR").ToString, Integer)
        Else
            intIdServeur = 0
        End If

        If strForm = "Operation" And LookUpEditServeur.ItemIndex > -1 Then

            RemplirComboSensTransfert(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString)
            ' For a new operation the direction combo's change handler runs first, and then ALLER
            ' ("A") is forced as the first item.
            If intIdOperation = -1 Then
                cboSensOperation_SelectedIndexChanged(Nothing, Nothing)
                cboSensOperation.EditValue = "A"
                cboSensOperation.ItemIndex = 0
            End If

            ' Exiting here also skips the default-operation presets and the restore of saved
            ' values further down.
            If LookUpEditServeur.ItemIndex = -1 Then Exit Sub

            Select Case LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString

                ' ETEBAC3 and FTP show the record-size combo; EBICS and SWIFTNet hide it.
                Case "ETEBAC3"
                    cboTailleOperation.Visible = True
                    lblTailleOperation.Visible = True
                    Me.XTCOperation.SelectedTabPage = Me.XTPETEBAC3

                Case "EBICS"
                    cboTailleOperation.Visible = False
                    lblTailleOperation.Visible = False

                    Me.XTCOperation.SelectedTabPage = Me.XTPEBICS

                    ' For French EBICS servers the format list is rebuilt from BPEURO for the
                    ' server's bank code; German servers only get their tab.
                    If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then

                        Me.XTCEBICSPays.SelectedTabPage = Me.XTPFrance


                        Me.DataTableFileFormat.Clear()

                        ' Single quotes in CODE_BANQUE are doubled so the value stays one SQL
                        ' literal; a code a'b is sent as 'a''b'.
                        strReq = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                        " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                        " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                        " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                        " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                        " Ebics_Etebac3_FileFormat.Sens AS Sens, " & _
                        " Ebics_Serveur.ListeExhaustive AS ListeExhaustive " & _
                        " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                        " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"

                        ' Si on est en émission ou réception
                        ' Que l'on prend en compte
                        If strSensOperation = "A" Or strSensOperation = "R" Then
                            ' A saved direction of "A" adds AND Sens = 'A' to the query. Any other
                            ' value, including empty, leaves the filter off, so formats of every
                            ' direction are listed.
                            strReq = strReq & " AND Sens = '" + strSensOperation + "'"
                        End If

                        strReq = strReq & " ; "
                        Dim dtExec As DataTable = Nothing
                        ' Reset before the query so the previous server's flag never carries over
                        ' to this server.
                        blnListeExhaustive = False
                        dtExec = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                        If dtExec IsNot Nothing Then
                            If dtExec.Rows.Count > 0 Then
                                ' ListeExhaustive comes from the first row only. When the query
                                ' returns nothing, it stays False.
                                blnListeExhaustive = dtExec.Rows(0).Item("ListeExhaustive")
                                If dtExec.Rows.Count <> 0 Then
                                    For Each rowExec As DataRow In dtExec.Rows
                                        ' Rows.Find on the FileFormat value needs
                                        ' DataTableFileFormat to have a one-column primary key. A
                                        ' format that is already present is skipped, so a format
                                        ' returned by several joined rows is listed once and no
                                        ' duplicate key is added.
                                        If Not Me.DataTableFileFormat.Rows.Find(rowExec.Item("FileFormat").ToString) Is Nothing Then
                                        Else
                                            Me.DataTableFileFormat.Rows.Add(New Object() {rowExec.Item("FileFormat").ToString, rowExec.Item("FileFormatLibelle").ToString})
                                        End If
                                    Next
                                End If
                            End If
                        End If

                    ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then

                        Me.XTCEBICSPays.SelectedTabPage = Me.XTPAllemagne

                    End If

                Case "FTP"
                    cboTailleOperation.Visible = True
                    lblTailleOperation.Visible = True
                    Me.XTCOperation.SelectedTabPage = Me.XTPFTP

                Case "SWIFTNet"

                    Me.XTCOperation.SelectedTabPage = Me.XTPSWIFTNet
                    cboTailleOperation.Visible = False
                    lblTailleOperation.Visible = False

                    ' SWIFTNet fills the request types, then the parameter grid, then the tab
                    ' content, in that order.
                    subSWIFTNetRemplirRequestType()
                    subSWIFTNetRemplirParametresComplementaires()
                    subSWIFTNetAffichageContenuXTPSWIFTNet()


                Case Else
                    Me.XTCOperation.SelectedTabPage = Me.XTPAucun

            End Select

            ' When strAncienneOperation holds one of these four types, it overrides the tab chosen
            ' above. For example, with strAncienneOperation "FTP" and an EBICS server selected,
            ' the FTP tab ends up selected.
            If strAncienneOperation = "EBICS" Then

                Me.XTCOperation.SelectedTabPage = Me.XTPEBICS

                If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then
                    Me.XTCEBICSPays.SelectedTabPage = Me.XTPFrance
                ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then
                    Me.XTCEBICSPays.SelectedTabPage = Me.XTPAllemagne
                End If


            ElseIf strAncienneOperation = "ETEBAC3" Then

                Me.XTCOperation.SelectedTabPage = Me.XTPETEBAC3

            ElseIf strAncienneOperation = "FTP" Then

                Me.XTCOperation.SelectedTabPage = Me.XTPFTP

            ElseIf strAncienneOperation = "SWIFTNet" Then

                Me.XTCOperation.SelectedTabPage = Me.XTPSWIFTNet

            End If

        End If

        ' In the default-operation modes, direction, size and format are preset from
        ' strTypeOperation rather than from the saved values.
        If strForm = "OperationDefaut" Or strForm = "OperationDefautRetour" Then


            If LookUpEditServeur.ItemIndex > -1 Then
                RemplirComboSensTransfert(LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString)

                Select Case LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString
                    Case "ETEBAC3"

                        XTCOperation.SelectedTabPage = XTPETEBAC3

                        ' For ETEBAC3, TRVW is the only return code; every other code gets ALLER.
                        If strTypeOperation = "TRVW" Then
                            cboSensOperation.Text = "RETOUR"
                            cboSensOperation.EditValue = "R"

                        Else
                            cboSensOperation.Text = "ALLER"
                            cboSensOperation.EditValue = "A"
                        End If

                        ' Codes GTVW through TRVW keep the current size. VIRETR and RFT get 320
                        ' and stay editable. SCT, SDD and SDD_B2B get 750 and the size combo is
                        ' locked.
                        Select Case strTypeOperation

                            Case "GTVW"

                            Case "GTVT"

                            Case "GTVF"

                            Case "GTAW"

                            Case "TPFW"

                            Case "TRVW"

                            Case "VIRETR"
                                cboTailleOperation.Text = "320"

                            Case "RFT"
                                cboTailleOperation.Text = "320"

                            Case "SCT"
                                cboTailleOperation.Text = "750"
                                cboTailleOperation.Enabled = False

                            Case "SDD"
                                cboTailleOperation.Text = "750"
                                cboTailleOperation.Enabled = False

                            Case "SDD_B2B"
                                cboTailleOperation.Text = "750"
                                cboTailleOperation.Enabled = False

                        End Select

                    Case "EBICS"
                        ' strSens holds the direction derived from strTypeOperation. Unlike the
                        ' Operation branch, the format query below filters on it rather than on
                        ' the saved combo value.
                        Dim strSens As String = ""

                        If TurboDLL.General.TransformeCStr(LookUpEditServeur.GetColumnValue("PAYS"), False, True) = "FR" Then
                            ' Only whole entries of the semicolon list are returns, so "SDD"
                            ' does not match "CAMT054_SDD" and gets direction A.
                            If Array.IndexOf(lstOperationsRetour.Split(";"c), strTypeOperation) >= 0 Then
                                cboSensOperation.Text = "RETOUR"
                                cboSensOperation.EditValue = "R"
                                strSens = "R"
                            Else
                                cboSensOperation.Text = "ALLER"
                                cboSensOperation.EditValue = "A"
                                strSens = "A"
                            End If
                        Else
                            ' Non-French EBICS servers get no direction preset, and strSens stays
                            ' empty.
                            cboSensOperation.Text = ""
                        End If

                        If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then

                            Me.XTCEBICSPays.SelectedTabPage = Me.XTPFrance

                            Me.DataTableFileFormat.Clear()

                            strReq = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                            " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                            " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                            " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                            " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                            " Ebics_Etebac3_FileFormat.Sens AS Sens, " & _
                            " Ebics_Serveur.ListeExhaustive AS ListeExhaustive " & _
                            " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                            " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"

                            ' Si on est en émission ou réception
                            ' Que l'on prend en compte
                            If strSens = "A" Or strSens = "R" Then
                                strReq = strReq & " AND Sens = '" + strSens + "'"
                            End If

                            strReq = strReq & " ; "


                            Dim dtExec As DataTable = Nothing
                            blnListeExhaustive = False
                            dtExec = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                            If Not dtExec Is Nothing Then
                                If dtExec.Rows.Count > 0 Then

                                    blnListeExhaustive = dtExec.Rows(0).Item("ListeExhaustive")

                                    If dtExec.Rows.Count <> 0 Then
                                        For Each rowExec As DataRow In dtExec.Rows
                                            If Not Me.DataTableFileFormat.Rows.Find(rowExec.Item("FileFormat").ToString) Is Nothing Then

                                            Else

                                                Me.DataTableFileFormat.Rows.Add(New Object() {rowExec.Item("FileFormat").ToString, rowExec.Item("FileFormatLibelle").ToString})

                                            End If

                                        Next
                                    End If


                                End If
                            End If

                        ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then

                            Me.XTCEBICSPays.SelectedTabPage = Me.XTPAllemagne

                        End If


                        ' Each listed code maps to one fixed format string, which is set as both
                        ' Text and EditValue. A code that is not listed leaves the format combo as
                        ' it was.
                        Select Case strTypeOperation

                            Case "GTVW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dct"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dct"

                            Case "GTVT"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.ict"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.ict"

                            Case "GTVF"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dct.vfs"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dct.vfs"

                            Case "GTAW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.ddd"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.ddd"

                            Case "TPFW"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb160.dco"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dco"

                            Case "TRVW"
                                cboEbicsFranceFileFormat.Text = "camt.xxx.cfonb120.stm"
                                cboEbicsFranceFileFormat.EditValue = "camt.xxx.cfonb120.stm"

                            Case "VIRETR"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb320.xct"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb320.xct"

                            Case "RFT"
                                cboEbicsFranceFileFormat.Text = "pain.xxx.cfonb320.rft"
                                cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb320.rft"

                            Case "SCT"
                                cboEbicsFranceFileFormat.Text = "pain.001.001.02.sct"
                                cboEbicsFranceFileFormat.EditValue = "pain.001.001.02.sct"

                            Case "SDD"
                                cboEbicsFranceFileFormat.Text = "pain.008.001.02.sdd"
                                cboEbicsFranceFileFormat.EditValue = "pain.008.001.02.sdd"

                            Case "SDD_B2B"
                                cboEbicsFranceFileFormat.Text = "pain.008.001.02.sbb"
                                cboEbicsFranceFileFormat.EditValue = "pain.008.001.02.sbb"

                            ' CAMT054_SDD is not hard-coded; its format is looked up by TYPE_FLUX
                            ' in the format table.
                            Case "CAMT054_SDD"
                                ' Création de la requête
                                strReq = "SELECT * FROM Ebics_Etebac3_FileFormat " & _
                                         " LEFT JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                                         " WHERE Ebics_Etebac3_FileFormat.TYPE_FLUX = '" & "CAMT054_SDD" & "' " & _
                                         " AND Ebics_Serveur.CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"
                                ' Execution de la requete
                                Dim dtEbics As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, False, Nothing, -1, Nothing, Nothing)
                                ' The first lookup joins on the server's bank code. When it
                                ' returns no table or no rows, the rows stored under server name
                                ' LISTE_DEFAUT_RETOUR are used instead.
                                If dtEbics Is Nothing OrElse dtEbics.Rows.Count = 0 Then
                                    ' Ajout d'une recherche avec le nom de serveur : LISTE_DEFAUT_RETOUR
                                    strReq = "SELECT * FROM Ebics_Etebac3_FileFormat " & _
                                                " WHERE Ebics_Etebac3_FileFormat.TYPE_FLUX = '" & "CAMT054_SDD" & "' " & _
                                                " AND Nom_Ebics_Serveur = 'LISTE_DEFAUT_RETOUR'"
                                    dtEbics = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, False, Nothing, -1, Nothing, Nothing)
                                End If
                                ' Si present
                                If dtEbics IsNot Nothing AndAlso dtEbics.Rows.Count > 0 Then
                                    ' The first row's format is added to DataTableFileFormat when
                                    ' it is missing, so the combo can hold it as EditValue, and it
                                    ' is then selected.
                                    If DataTableFileFormat.Rows.Find(dtEbics.Rows(0).Item("FileFormat").ToString) Is Nothing Then
                                        DataTableFileFormat.Rows.Add(New Object() {dtEbics.Rows(0).Item("FileFormat").ToString, dtEbics.Rows(0).Item("FileFormatLibelle").ToString})
                                    End If
                                    cboEbicsFranceFileFormat.EditValue = dtEbics.Rows(0).Item("FileFormat").ToString
                                    cboEbicsFranceFileFormat.Text = dtEbics.Rows(0).Item("FileFormat").ToString
                                End If

                        End Select

                        ' The EBICS tab and the country tab are set after the presets, whichever
                        ' code matched.
                        XTCOperation.SelectedTabPage = XTPEBICS

                        If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then
                            Me.XTCEBICSPays.SelectedTabPage = Me.XTPFrance

                        ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then
                            Me.XTCEBICSPays.SelectedTabPage = Me.XTPAllemagne
                        End If

                    Case "FTP"
                        XTCOperation.SelectedTabPage = XTPFTP

                    Case "SAL"
                        ' In this branch the SWIFTNet tab is chosen for server type SAL, and none
                        ' of the SWIFTNet fills from the Operation branch run here.
                        XTCOperation.SelectedTabPage = XTPSWIFTNet

                    Case Else
                        XTCOperation.SelectedTabPage = XTPAucun

                End Select

            End If
        End If

        If intIdOperation <> -1 Then

            ' For an existing operation the size and direction saved on entry are written back,
            ' which undoes the presets made above. A saved direction other than A or R leaves the
            ' combo as it was already set.
            cboTailleOperation.Text = strTailleOperation

            If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR") IsNot Nothing AndAlso (LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "EBICS" OrElse LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "ETEBAC3" OrElse LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "SWIFTNet") Then
                If strSensOperation = "A" Then
                    cboSensOperation.Text = "ALLER"
                    cboSensOperation.EditValue = "A"
                ElseIf strSensOperation = "R" Then
                    cboSensOperation.Text = "RETOUR"
                    cboSensOperation.EditValue = "R"
                End If
            Else
                ' Server types other than EBICS, ETEBAC3 and SWIFTNet, or no type at all, clear
                ' the direction selection.
                cboSensOperation.ItemIndex = -1
            End If

            ' Runs after direction and size are back in place.
            etebacTOfileFormat()
        End If

        If strForm = "Operation" OrElse strForm = "OperationDefaut" OrElse strForm = "OperationDefautRetour" Then
            If Not LookUpEditServeur.GetColumnValue("TYPE_SERVEUR") Is Nothing Then
                If LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "ETEBAC3" Then
                    If intIdOperation = -1 Then
                        ' RemplirChampsServeur runs only for new ETEBAC3 operations; its returned
                        ' value is kept in a local that is not read again.
                        Dim intIdServeurRetour As Integer = RemplirChampsServeur()
                    End If
                ElseIf LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString = "EBICS" Then
                    ' For EBICS the direction combo's EditValueChanged handler is called directly,
                    ' with no sender or arguments.
                    Me.cboSensOperation_EditValueChanged(Nothing, Nothing)

                End If
            End If
        End If

        Try
            ' A server EditValue of "-1" sets the format text to pain.001.001.02.sct. The empty
            ' Catch discards any exception raised by this check.
            If Not LookUpEditServeur.EditValue Is Nothing AndAlso LookUpEditServeur.EditValue.ToString = "-1" Then
                cboEbicsFranceFileFormat.Text = "pain.001.001.02.sct"
            End If
        Catch
        End Try

        ' #4421 : le format de fichier était /NO TAG/
        If strForm = "OperationDefautRetour" AndAlso cboEbicsFranceFileFormat.Text = String.Empty Then
            ' Reached only when every earlier step left the format text empty;
            ' SelectionnerFileFormat then picks the format from strTypeOperation.
            SelectionnerFileFormat(strTypeOperation)
        End If

    End Sub


#End Region

#End Region

End Class
