' Reacts to a change of operation direction on the operation form. It stores the direction code in
' strSensOperation, then does one of two things. With the SWIFTNet tab open, it refreshes that tab
' and stops. Otherwise it rebuilds the size combo according to strForm, picks the tab and fills
' DataTableFileFormat or DataTableRequestType from the BPEURO and transmission databases,
' depending on the selected server's TYPE_SERVEUR and PAYS. It also resets the file path box to
' the remittance or AFB folder and finally re-runs DropDownButtonAjouterParametre_Enter. All state
' is form-level: the lookups, the shared DataTables and flags such as intIdOperation and
' blnListeExhaustive.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports TurboDLL
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Access
Imports System.Data.OleDb
Imports System.Data.SqlClient


Partial Public Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on every EditValue change of cboSensOperation, including ones made from code, so each
    ''' step below is guarded by the current mode in strForm and by the selected tab.
    ''' </summary>
    Private Sub cboSensOperation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSensOperation.EditValueChanged

        ' The SENS_TRANSFERT column of the selected row is the direction code; later steps only
        ' treat "A" and "R" specially, and any other value leaves the database queries unfiltered
        ' by direction.
        strSensOperation = cboSensOperation.GetColumnValue("SENS_TRANSFERT")

        ' On the SWIFTNet tab only the request types and tab content are refreshed; Exit Sub skips
        ' everything after, including the size list, file path reset and the final
        ' DropDownButtonAjouterParametre_Enter call.
        If XTCOperation.SelectedTabPage.Name = "XTPSWIFTNet" Then
            Call subSWIFTNetRemplirRequestType()
            Call subSWIFTNetAffichageContenuXTPSWIFTNet()
            Exit Sub
        ElseIf strForm = "Operation" Then
            ' The size list is rebuilt in "Operation" mode only while
            ' blnActiverEventCboSelectChanged is True, so code that sets the direction
            ' programmatically can clear the flag to keep the current sizes.
            If blnActiverEventCboSelectChanged = True Then

                ' BeginUpdate/EndUpdate batch the clear and the adds so the editor refreshes once,
                ' after the new list and default are in place.
                cboTailleOperation.BeginUpdate()

                ' The direction is matched on the displayed text, not the SENS_TRANSFERT code, so
                ' a RETOUR row offers 120 and 240 with 120 as default; text other than RETOUR or
                ' ALLER leaves the list untouched.
                If cboSensOperation.Text = "RETOUR" Then
                    cboTailleOperation.Items.Clear()
                    cboTailleOperation.Items.Add("120")
                    cboTailleOperation.Items.Add("240")
                    cboTailleOperation.Text = "120"
                    btnCheminRemises.Enabled = True
                    ' majSensOperation and majTailleOperation are only called while intIdOperation
                    ' is -1, and only after the new default size is set, so they see the updated
                    ' text of both combos.
                    If intIdOperation = -1 Then
                        majSensOperation()
                        majTailleOperation()
                    End If
                ElseIf cboSensOperation.Text = "ALLER" Then
                    ' For ALLER in "Operation" mode the list is 160, 240, 320 and 750, defaulting
                    ' to 160.
                    cboTailleOperation.Items.Clear()
                    cboTailleOperation.Items.Add("160")
                    cboTailleOperation.Items.Add("240")
                    cboTailleOperation.Items.Add("320")
                    cboTailleOperation.Items.Add("750")
                    cboTailleOperation.Text = "160"
                    btnCheminRemises.Enabled = True
                    If intIdOperation = -1 Then
                        majSensOperation()
                        majTailleOperation()
                    End If
                End If
                cboTailleOperation.EndUpdate()
            End If
        End If
        ' A separate If rather than ElseIf, but strForm cannot equal both "Operation" and a
        ' default mode, so at most one of the two size blocks runs. This one ignores
        ' blnActiverEventCboSelectChanged.
        If strForm = "OperationDefaut" _
            OrElse strForm = "OperationDefautRetour" Then
            cboTailleOperation.BeginUpdate()

            ' In the default-operation modes RETOUR offers 120 and 240; in "OperationDefautRetour"
            ' the current text is kept rather than forced to 120.
            If cboSensOperation.Text = "RETOUR" Then
                cboTailleOperation.Items.Clear()
                cboTailleOperation.Items.Add("120")
                cboTailleOperation.Items.Add("240")
                If strForm <> "OperationDefautRetour" Then
                    cboTailleOperation.Text = "120"
                End If
            ElseIf cboSensOperation.Text = "ALLER" Then
                ' In the default modes ALLER has no 240 option, and the default size follows
                ' strTypeOperation. For example, "SCT" gives 750, "VIRETR" or "RFT" gives 320 and
                ' any other type gives 160.
                cboTailleOperation.Items.Clear()
                cboTailleOperation.Items.Add("160")
                cboTailleOperation.Items.Add("320")
                cboTailleOperation.Items.Add("750")
                If strTypeOperation = "VIRETR" _
                    Or strTypeOperation = "RFT" Then
                    cboTailleOperation.Text = "320"
                ElseIf strTypeOperation = "SCT" Then
                    cboTailleOperation.Text = "750"
                Else
                    cboTailleOperation.Text = "160"
                End If
            End If

            cboTailleOperation.EndUpdate()

            ' Called after EndUpdate, so the update methods read the final size text. The same -1
            ' rule applies as in "Operation" mode.
            If intIdOperation = -1 Then
                majSensOperation()
                majTailleOperation()
            End If
        End If
        ' EditValue must be non-null here because the later branches call EditValue.ToString to
        ' compare with "FUL" and "FDL".
        If cboSensOperation.EditValue IsNot Nothing Then

            If strForm = "Operation" Then
                ' ItemIndex -1 means no server row is selected in the lookup; in that case the tab
                ' and the server-specific format lists are left as they were.
                If Me.LookUpEditServeur.ItemIndex > -1 Then
                    Select Case Me.LookUpEditServeur.GetColumnValue("TYPE_SERVEUR").ToString

                        ' ETEBAC3 and FTP servers take no action here, so the tab that was
                        ' selected stays selected.
                        Case "ETEBAC3"

                        Case "EBICS"
                            Me.XTCOperation.SelectedTabPage = XTPEBICS
                            ' Only French EBICS servers get their formats reloaded from the
                            ' database; German ones just switch to the XTPAllemagne sub-tab.
                            If LookUpEditServeur.GetColumnValue("PAYS").ToString = "FR" Then

                                ' DataTableFileFormat is cleared only on this French EBICS path.
                                ' On every other path, rows from earlier calls stay, and the steps
                                ' below add to them, relying on Find checks and exclusions to
                                ' avoid repeats.
                                DataTableFileFormat.Clear()
                                ' Joins formats to servers so they can be filtered by the bank
                                ' code of the selected server; quotes in the code are doubled so
                                ' the value stays inside the SQL literal.
                                Dim SQL_Selection_FileEtebac3 As String = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                                    " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                                    " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                                    " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                                    " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                                    " Ebics_Etebac3_FileFormat.Sens AS Sens " & _
                                    " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                                    " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"

                                ' With direction "A" or "R" only formats of that direction are
                                ' read; any other code reads formats of all directions.
                                If strSensOperation = "A" OrElse strSensOperation = "R" Then
                                    SQL_Selection_FileEtebac3 &= " AND Sens = '" & strSensOperation & "'"
                                End If

                                SQL_Selection_FileEtebac3 &= " ; "
                                Dim data_Etebac3 As DataTable = Nothing
                                data_Etebac3 = BaseDeDonnees.RecupererDonneesBase(SQL_Selection_FileEtebac3, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                If data_Etebac3 IsNot Nothing Then
                                    ' Rows.Count is an Integer used as a condition, so any nonzero
                                    ' count is True.
                                    If data_Etebac3.Rows.Count Then
                                        For Each Rw_Etebac3 As DataRow In data_Etebac3.Rows
                                            ' Rows.Find throws unless DataTableFileFormat has a
                                            ' primary key; the check keeps each FileFormat value
                                            ' once even when several servers share a bank code.
                                            If DataTableFileFormat.Rows.Find(Rw_Etebac3("FileFormat").ToString()) Is Nothing Then
                                                DataTableFileFormat.Rows.Add(Rw_Etebac3("FileFormat").ToString(), Rw_Etebac3("FileFormatLibelle").ToString())
                                            End If
                                        Next
                                    End If
                                End If

                            ElseIf LookUpEditServeur.GetColumnValue("PAYS").ToString = "DE" Then
                                ' Selecting this sub-tab is the only effect for a German EBICS
                                ' server; DataTableFileFormat is not touched in this branch.
                                Me.XTCEBICSPays.SelectedTabPage = XTPAllemagne
                            End If
                        Case "FTP"

                        Case "SWIFTNet"
                            ' Same query and direction filter as the French EBICS case, but the
                            ' results fill DataTableRequestType, which is cleared first, so an
                            ' empty result leaves it empty.
                            DataTableRequestType.Clear()

                            Dim SQL_Selection_FileEtebac3 As String = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                                " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                                " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                                " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                                " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                                " Ebics_Etebac3_FileFormat.Sens AS Sens " & _
                                " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                                " WHERE CodeBanque = '" & LookUpEditServeur.GetColumnValue("CODE_BANQUE").ToString.Replace("'", "''") & "'"

                            If strSensOperation = "A" OrElse strSensOperation = "R" Then
                                SQL_Selection_FileEtebac3 &= " AND Sens = '" & strSensOperation & "'"
                            End If

                            SQL_Selection_FileEtebac3 &= " ; "
                            Dim data_Etebac3 As DataTable = Nothing
                            data_Etebac3 = BaseDeDonnees.RecupererDonneesBase(SQL_Selection_FileEtebac3, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                            If data_Etebac3 Is Nothing OrElse data_Etebac3.Rows.Count = 0 Then

                            Else
                                For Each Rw_Etebac3 As DataRow In data_Etebac3.Rows
                                    If DataTableRequestType.Rows.Find(Rw_Etebac3("FileFormat").ToString()) Is Nothing Then
                                        DataTableRequestType.Rows.Add(Rw_Etebac3("FileFormat").ToString(), Rw_Etebac3("FileFormatLibelle").ToString())
                                    End If
                                Next
                            End If
                            ' Called even when the query returned nothing, so the tab content
                            ' always reflects the refreshed, possibly empty, request type list.
                            Call subSWIFTNetAffichageContenuXTPSWIFTNet()
                        Case Else
                            ' Unknown server types show the empty XTPAucun tab.
                            Me.XTCOperation.SelectedTabPage = XTPAucun
                    End Select

                End If
            End If

            ' Outbound formats are also picked up from past FUL entries in OPE_EBICS. Matching is
            ' on either the display text or an edit value of "FUL", and OrElse stops at the text
            ' check when it already matches.
            If cboSensOperation.Text = "ALLER" OrElse cboSensOperation.EditValue.ToString = "FUL" Then

                Dim SelectTypeOp As String = "SELECT distinct FILE_FORMAT " & _
                    " FROM OPE_EBICS " & _
                    " WHERE ORDER_TYPE = 'FUL'"

                ' The WHERE clause grows one exclusion per row already in DataTableFileFormat,
                ' taken from its FileName column, so only formats not yet listed come back.
                For Each Rw_TypeOp As DataRow In DataTableFileFormat.Rows
                    SelectTypeOp = SelectTypeOp & " AND OPE_EBICS.FILE_FORMAT <> '" & Rw_TypeOp("FileName").ToString().Replace("'", "''") & "' "
                Next
                Dim dtTypeFichierImporte As DataTable = Nothing

                ' This query runs on the transmission module's database, not BPEURO like the
                ' format queries above.
                dtTypeFichierImporte = BaseDeDonnees.RecupererDonneesBase(SelectTypeOp, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

                If dtTypeFichierImporte IsNot Nothing Then
                    For Each RowOp As DataRow In dtTypeFichierImporte.Rows
                        ' Added without a Find check; only the exclusions built above keep these
                        ' from repeating existing entries. The label is left blank because
                        ' OPE_EBICS provides no description.
                        DataTableFileFormat.Rows.Add(RowOp("FILE_FORMAT").ToString(), "")
                    Next
                End If

            ElseIf cboSensOperation.Text = "RETOUR" OrElse cboSensOperation.EditValue.ToString = "FDL" Then

                ' pour les retours pouvoir avoir l'historique des imports et des exports sur la grille
                ' par exemple dans le cas d'un retour : un fichier pour faire un historique des imports avec tous les format de retours
                Dim SelectTypeOp2 As String = "SELECT distinct FILE_FORMAT " & _
                    " FROM OPE_EBICS " & _
                    " WHERE ORDER_TYPE = 'FDL'"

                ' Same exclusion scheme as the FUL branch, applied to FDL history.
                For Each Rw_TypeOpFDL As DataRow In DataTableFileFormat.Rows
                    SelectTypeOp2 = SelectTypeOp2 & " AND OPE_EBICS.FILE_FORMAT <> '" & Rw_TypeOpFDL("FileName").ToString().Replace("'", "''") & "' "
                Next
                Dim dtTypeFichierImporte2 As DataTable = Nothing

                dtTypeFichierImporte2 = BaseDeDonnees.RecupererDonneesBase(SelectTypeOp2, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

                If dtTypeFichierImporte2 IsNot Nothing Then
                    For Each RowOp2 As DataRow In dtTypeFichierImporte2.Rows
                        ' As with FUL history, rows are added without a Find check and with an
                        ' empty label.
                        DataTableFileFormat.Rows.Add(RowOp2("FILE_FORMAT").ToString(), "")
                    Next
                End If
            End If


            ' When blnListeExhaustive is False, the well-known format codes below are appended to
            ' whatever the database steps produced, so the list is never limited to what a given
            ' server declared.
            If blnListeExhaustive = False Then

                ' Each hard-coded ALLER format is added only if Find does not already see it. A
                ' server-supplied row with the same code therefore keeps its own label instead of
                ' the one written here.
                If cboSensOperation.Text = "ALLER" OrElse cboSensOperation.EditValue.ToString = "FUL" Then
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.dco") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.dco", "Remise de LCR")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.dct") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.dct", "Remise de virement domestique France")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.dct.vfs") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.dct.vfs", "Remise de virement domestique de type fiscal")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.dda") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.dda", "Avis de prélèvement accéléré domestique France")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.ddd") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.ddd", "Avis de prélèvement domestique France")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.dtg") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.dtg", "Remise de télérèglement domestique France")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.ict") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.ict", "Remise de virement de trésorerie France (Intra groupe)")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb160.rne.rne") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb160.rne.rne", "Changement de numéro national émetteur")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb240.bco") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb240.bco", "Réponse au relevé de LCR")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.vcom400.vct") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.vcom400.vct", "Remise de VCOM")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb320.xct") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb320.xct", "Remise de virement international")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.xxx.cfonb320.rft") Is Nothing Then
                        ' ChrW(160) inserts a non-breaking space before the quoted text in this
                        ' label.
                        DataTableFileFormat.Rows.Add("pain.xxx.cfonb320.rft", "Remise de virement " & ChrW(160) & "''request for transfer'' MT101")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.001.001.02.sct") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.001.001.02.sct", "Remise de virement SEPA")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.008.001.02.sdd") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.008.001.02.sdd", "Remise de SDD CORE")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.008.001.02.sbb") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.008.001.02.sbb", "Remise de SDD B to B")
                    End If
                ElseIf cboSensOperation.Text = "RETOUR" OrElse cboSensOperation.EditValue.ToString = "FDL" Then
                    ' Default return formats are stored as rows of Ebics_Etebac3_FileFormat under
                    ' the server name LISTE_DEFAUT_RETOUR with SENS "R". They are added before the
                    ' hard-coded codes, so their labels win for any code present in both.
                    Dim dtListeDefautRetour As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM Ebics_Etebac3_FileFormat WHERE Nom_Ebics_Serveur = '" & "LISTE_DEFAUT_RETOUR" & "' AND SENS = '" & "R" & "'", BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    If dtListeDefautRetour IsNot Nothing Then
                        For Each RwEtebac3FileFormatRetour2 As DataRow In dtListeDefautRetour.Rows
                            If DataTableFileFormat.Rows.Find(RwEtebac3FileFormatRetour2("FILEFORMAT").ToString()) Is Nothing Then
                                DataTableFileFormat.Rows.Add(RwEtebac3FileFormatRetour2("FILEFORMAT").ToString(), RwEtebac3FileFormatRetour2("FileFormatLibelle").ToString())
                            End If
                        Next
                    End If

                    ' Hard-coded return formats follow the same Find-then-Add rule, filling in
                    ' only codes still missing after the database lists.
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb560.zenmevel") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb560.zenmevel", "Accusé de réception applicatif")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.rep") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.rep", "Relevé de compte intraday")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm.exd") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm.exd", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm.exm") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm.exm", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm.exp") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm.exp", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm.exs") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm.exs", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb120.stm.mvj") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb120.stm.mvj", "Relevé de compte")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.act") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.act", "Relevé de virement reçu")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.act.vrc") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.act.vrc", "Relevé de virement reçu")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.apr") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.apr", "Relevé de prélèvement reçu")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.ard") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.ard", "Relevé de prélèvement reçu")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rch") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rch", "Relevé de chèque impayé")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rco") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rco", "Relevé de LCR impayé")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rct") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rct", "Relevé de LCR impayé")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rpr") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rpr", "Relevé de prélèvement rejeté")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rsd") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rsd", "Relevé de prélèvement rejeté")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.rtg") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.rtg", "Relevé de télérèglement rejeté")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.pco.rdm") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.pco.rdm", "Règlement des LCR par échéance")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.pco") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.pco", "Règlement des LCR par échéance")
                    End If
                    If DataTableFileFormat.Rows.Find("camt.xxx.cfonb240.cai") Is Nothing Then
                        DataTableFileFormat.Rows.Add("camt.xxx.cfonb240.cai", "Relevé de changement de domiciliation")
                    End If
                    If DataTableFileFormat.Rows.Find("pain.002.001.02.zenmevel") Is Nothing Then
                        DataTableFileFormat.Rows.Add("pain.002.001.02.zenmevel", "Payment Status Report")
                    End If

                End If

            End If
        End If

        ' The path reset applies only in "Operation" mode and runs even when EditValue is Nothing,
        ' unlike the format steps above.
        If strForm = "Operation" Then
            ' When the direction code differs from strStrSensOperation, the file path is replaced
            ' outright with the folder matching the new direction. For example, a change to "A"
            ' gives gstrCheminRemises & "\", and a change to "R" gives gstrCheminAFB & "\". Any
            ' file name typed earlier is discarded.
            If strStrSensOperation <> TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) Then
                If TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) = "A" Then
                    txtNomFichier.Text = gstrCheminRemises & "\"
                End If
                If TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) = "R" Then
                    txtNomFichier.Text = gstrCheminAFB & "\"
                End If
            End If


            ' When the direction is unchanged, the path is only rewritten if it still holds a bare
            ' folder, with or without a trailing backslash. For example, gstrCheminAFB left over
            ' while the direction is "A" becomes gstrCheminRemises & "\", while a full file name
            ' is kept.
            If txtNomFichier.Text = gstrCheminRemises & "\" OrElse _
                txtNomFichier.Text = gstrCheminRemises OrElse _
                txtNomFichier.Text = gstrCheminAFB & "\" OrElse _
                txtNomFichier.Text = gstrCheminAFB Then

                If TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) = "A" Then
                    txtNomFichier.Text = gstrCheminRemises & "\"
                End If
                If TransformeCStr(cboSensOperation.GetColumnValue("SENS_TRANSFERT"), False, True) = "R" Then
                    txtNomFichier.Text = gstrCheminAFB & "\"
                End If
            End If
        End If

        ' Re-runs the parameter button's Enter handler with Nothing for sender and arguments, so
        ' it sees the direction, sizes and format lists set above. The SWIFTNet path returns
        ' before reaching this call.
        Call DropDownButtonAjouterParametre_Enter(Nothing, Nothing)

    End Sub

End Class
