' Builds and sends treasury transfer remittances (operation code 76) for the account chosen in
' cboCompte, then records each accepted remittance and stamps the grid rows with its number and
' totals. CreationRemiseVirementTresorerie adds summary columns to objTableVir and copies its rows
' into a new table with VIR_ names and RIB parts split from each beneficiary IBAN. It keeps a copy
' of the original CT_ rows for history and swaps objTableVir for the new table. It then sends
' either one remittance at the picker date or one remittance per distinct execution date. Two UI
' handlers show SEPA-only controls and a tooltip for the instant-transfer check box.
#Region "Imports"
Imports DevExpress.Utils

Imports TurboDLL

#End Region

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedures et fonctions"

    ''' <summary>
    ''' Creation remise virement tresorerie(ordre 76)
    ''' </summary>
    ''' <param name="strNomFic">chemin vers le fichier à envoyer</param>
    ''' <param name="strIban">Iban du compte émetteur</param>
    Private Function CreationRemiseVirementTresorerie(ByVal strNomFic As String, ByVal strIban As String) As Boolean
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Holds the remittance number returned by EnregistrerRemise; only a value above zero is
        ' treated as a successful recording.
        Dim z As Integer = -1
        Dim tmpTable As DataView
        Dim dRow As DataRow
        Dim drowVirementReference As DataRow()
        ' Substring(4) drops the first four IBAN characters, and the rest is handed to each RIB
        ' helper, so strIban must be at least four characters long or Substring throws.
        Dim strCodeBanque As String = GetCodeBanqueFromRIB(strIban.Substring(4))
        Dim strCodeGuichet As String = GetCodeGuichetFromRIB(strIban.Substring(4))
        Dim strNumCompte As String = GetNumeroDeCompteFromRIB(strIban.Substring(4))
        Dim strCleRib As String = GetClefRibFromRIB(strIban.Substring(4))
        Dim strIbanTmp As String
        ' Six items in a fixed order: file path, company name, combo text, bank code, branch code,
        ' account number. The company name is read at cboCompte.SelectedIndex, so the combo items
        ' must follow the row order of objTableComptes.
        Dim strInfosCompte As String() = {strNomFic, objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_NOM").ToString, cboCompte.Text, strCodeBanque, strCodeGuichet, strNumCompte}
        Dim bErreurEnvoiRemise As Boolean
        Dim dtExec() As Date
        Dim bErreurRejetRemise As Boolean
        Dim tableViewByExec As DataView
        Dim nMontantRemise As Double
        Dim nbElement As Integer

        Dim objTableVirSauvFichierVirement As DataTable
        Dim dtExecPourFiltre As String

        ' Each column is added only when absent, so the method can run again on the same table;
        ' only MONTANT_TOTAL is typed Double, the others default to String.
        objTableVir.BeginInit()

        'Colonne REV_NUM
        If objTableVir.Columns.Contains("REV_NUM") = False Then objTableVir.Columns.Add(New DataColumn("REV_NUM"))

        'COLONNE Type Libelle
        If objTableVir.Columns.Contains("TYPE_LIBELLE") = False Then objTableVir.Columns.Add(New DataColumn("TYPE_LIBELLE"))

        'COLONNE REV_REFERENCE
        If objTableVir.Columns.Contains("REV_REFERENCE") = False Then objTableVir.Columns.Add(New DataColumn("REV_REFERENCE"))

        'COLONNE MONTANT TOTAL 
        If objTableVir.Columns.Contains("MONTANT_TOTAL") = False Then objTableVir.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double")))

        'COLONNE NOMBRE TOTAL
        If objTableVir.Columns.Contains("NOMBRE_TOTAL") = False Then objTableVir.Columns.Add(New DataColumn("NOMBRE_TOTAL"))

        objTableVir.EndInit()

        'Créer une table compatible pour la gestion de remise'
        Dim tableVirementsHistoriques As New DataTable
        ' Column types are copied from objTableVir so values move across without conversion; if
        ' any source column such as CT_NUM is missing, Columns returns Nothing and DataType
        ' throws.
        tableVirementsHistoriques.Columns.Add("VIR_NUM", objTableVir.Columns("CT_NUM").DataType)
        tableVirementsHistoriques.Columns.Add("IMAGE", objTableVir.Columns("IMAGE").DataType)
        tableVirementsHistoriques.Columns.Add("BENEF_CODE", objTableVir.Columns("BENEF_CODE").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_RS", objTableVir.Columns("CT_RS").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_MONTANT", objTableVir.Columns("CT_MONTANT").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_EXECUTION", objTableVir.Columns("CT_EXECUTION").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_LIBELLE", objTableVir.Columns("CT_RI").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_REF", objTableVir.Columns("CT_REF_ID").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_AGENCE", objTableVir.Columns("CT_AGENCE").DataType)
        tableVirementsHistoriques.Columns.Add("VIR_CG")
        tableVirementsHistoriques.Columns.Add("VIR_COMPTE")
        tableVirementsHistoriques.Columns.Add("VIR_CB")
        tableVirementsHistoriques.Columns.Add("VIR_CLERIB")
        tableVirementsHistoriques.Columns.Add("VIR_REPERE", objTableVir.Columns("CT_REPERE").DataType)
        tableVirementsHistoriques.Columns.Add("REV_NUM", objTableVir.Columns("REV_NUM").DataType)
        tableVirementsHistoriques.Columns.Add("TYPE_LIBELLE", objTableVir.Columns("TYPE_LIBELLE").DataType)
        tableVirementsHistoriques.Columns.Add("REV_REFERENCE", objTableVir.Columns("REV_REFERENCE").DataType)
        tableVirementsHistoriques.Columns.Add("MONTANT_TOTAL", objTableVir.Columns("MONTANT_TOTAL").DataType)
        tableVirementsHistoriques.Columns.Add("NOMBRE_TOTAL", objTableVir.Columns("NOMBRE_TOTAL").DataType)



        ' NOMBRE_TOTAL is not copied here, so it stays DBNull until a remittance stamps it.
        For Each dRow In objTableVir.Rows    'Rajout de ligne correspondante à l'Iban

            Dim dRowH As DataRow = tableVirementsHistoriques.NewRow
            dRowH("VIR_NUM") = dRow("CT_NUM")
            dRowH("IMAGE") = dRow("IMAGE")
            dRowH("BENEF_CODE") = dRow("BENEF_CODE")
            dRowH("VIR_RS") = dRow("CT_RS")
            dRowH("VIR_MONTANT") = dRow("CT_MONTANT")
            dRowH("VIR_EXECUTION") = dRow("CT_EXECUTION")
            dRowH("VIR_REF") = dRow("CT_REF_ID")
            dRowH("VIR_LIBELLE") = dRow("CT_RI")
            dRowH("VIR_AGENCE") = dRow("CT_AGENCE")
            ' Each beneficiary IBAN goes through the same four-character trim as the issuer IBAN
            ' before the RIB parts are extracted.
            strIbanTmp = dRow("CT_IBAN")
            dRowH("VIR_CG") = GetCodeGuichetFromRIB(strIbanTmp.Substring(4))
            dRowH("VIR_COMPTE") = GetNumeroDeCompteFromRIB(strIbanTmp.Substring(4))
            dRowH("VIR_CB") = GetCodeBanqueFromRIB(strIbanTmp.Substring(4))
            dRowH("VIR_CLERIB") = GetClefRibFromRIB(strIbanTmp.Substring(4))
            dRowH("VIR_REPERE") = dRow("CT_REPERE")
            dRowH("REV_NUM") = dRow("REV_NUM")
            dRowH("TYPE_LIBELLE") = dRow("TYPE_LIBELLE")
            dRowH("REV_REFERENCE") = dRow("REV_REFERENCE")
            dRowH("MONTANT_TOTAL") = dRow("MONTANT_TOTAL")

            tableVirementsHistoriques.Rows.Add(dRowH)
        Next

        'Conserver la sauvegarde de la table des virements
        objTableVirSauvFichierVirement = objTableVir.Copy()
        ' From here objTableVir holds the VIR_ table, while the saved copy keeps the CT_ columns
        ' that HistorierVir and its date filter use.
        objTableVir = tableVirementsHistoriques

        'gestion du fichier
        Call Virements.InitNomFichierRemiseVirement()

        ' Single-remittance branch: every row in both tables gets the picker date, so the sent
        ' file and the history agree on one execution date.
        If Me.radDate1.Checked = True Or General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES Then

            For Each dRow In objTableVir.Rows
                dRow("VIR_EXECUTION") = dtpDateExecution.DateTime
            Next

            For Each dRow In objTableVirSauvFichierVirement.Rows
                dRow("CT_EXECUTION") = dtpDateExecution.DateTime
            Next

            bErreurRejetRemise = False
            ' The sender receives a copy of the table, so its changes do not reach objTableVir; a
            ' True result is what leads to recording, and bErreurRejetRemise is read afterwards to
            ' choose the error message.
            bErreurEnvoiRemise = Virements.VirementsGestionRemise(intIdCompte, objTableVir.Copy, strInfosCompte, TurboDLL.General.TransformeCStr(76, False, True), txtEmetteur.Text, dtpDateExecution.DateTime, txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, bErreurRejetRemise)
            Me.Refresh()
            If bErreurEnvoiRemise Then
                ' A value of zero or less falls to the 8802 alert below.
                z = EnregistrerRemise(dtpDateExecution.DateTime, False)
                Dim nNbreVirements As Integer
                ' Count and total come from the VIR_ table, e.g. rows of 100, 250.50 and 49.50
                ' give nNbreVirements 3 and nMtFichier 400.
                nNbreVirements = objTableVir.Rows.Count
                Dim nMtFichier As Double
                nMtFichier = 0
                Dim objRowMtFichier As DataRow
                For Each objRowMtFichier In objTableVir.Rows
                    nMtFichier += CDbl(objRowMtFichier.Item("VIR_MONTANT"))
                Next

                If z > 0 Then
                    ' History is written from the saved CT_ rows under number z with code 76; on
                    ' failure the rows are left unstamped.
                    If HistorierVir(objTableVirSauvFichierVirement, z, "76") <> True Then
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Return True
                    Else
                        'Mettre à jour la tablePrincipale
                        objTableVir.BeginInit()

                        ' Every row belongs to this single remittance, so all get the same number,
                        ' reference, label and totals.
                        For Each drowVir As DataRow In objTableVir.Rows
                            drowVir("REV_NUM") = z
                            drowVir("REV_REFERENCE") = txtRefRemise.Text
                            drowVir("TYPE_LIBELLE") = "V.S.O.T. (Vir. Trésorerie)"
                            drowVir("MONTANT_TOTAL") = nMtFichier
                            drowVir("NOMBRE_TOTAL") = nNbreVirements
                        Next

                        objTableVir.EndInit()
                    End If
                Else
                    Alerte1.AlerteAfficherMessage(8802, "", "", "")
                    Return True
                End If
            Else
                If bErreurRejetRemise = False Then
                    'Evite l'affichage du message erreur si une messagerie d'erreur Ebics a été affichée
                    'Sinon affichage d'un message erreur d'envoi de remise
                    Alerte1.AlerteAfficherMessage(88021, "", "", "")
                End If
                ' Me.Tag is cleared only on a send failure; every exit of this function still
                ' returns True, so the outcome shows through alerts and Me.Tag.
                Me.Tag = Nothing
                Return True
            End If
        Else

            'Envois des fichiers selon la date d'exécution

            If General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE OrElse General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES Then
                ' Only for these two nodes are empty dates filled from the picker; elsewhere rows
                ' keep DBNull and are passed over by the date grouping below.
                For Each dRow In objTableVir.Rows
                    If dRow("VIR_EXECUTION") Is DBNull.Value Then
                        dRow("VIR_EXECUTION") = dtpDateExecution.DateTime
                    End If
                Next
                For Each dRow In objTableVirSauvFichierVirement.Rows
                    If dRow("CT_EXECUTION") Is DBNull.Value Then
                        dRow("CT_EXECUTION") = dtpDateExecution.DateTime
                    End If
                Next
            End If

            ' Sorting by date makes equal dates adjacent, which the loop below relies on to
            ' collect distinct dates by comparing with the last entry only.
            tmpTable = New DataView(objTableVir)
            tmpTable.Sort = "VIR_EXECUTION"

            ' Erase resets dtExec to Nothing so the first row takes the first branch and creates
            ' the array.
            Erase dtExec
            ' For sorted dates D1, D1, D2 the loop yields dtExec = {D1, D2}: the second D1 equals
            ' the last entry and is skipped.
            For i = 0 To tmpTable.Count - 1
                If dtExec Is Nothing Then
                    ReDim Preserve dtExec(0)
                    If IsDBNull(tmpTable.Item(i).Item("VIR_EXECUTION")) = False Then dtExec(dtExec.Length - 1) = DirectCast(tmpTable.Item(i).Item("VIR_EXECUTION"), Date)
                Else
                    If IsDBNull(tmpTable.Item(i).Item("VIR_EXECUTION")) = False Then
                        If DirectCast(tmpTable.Item(i).Item("VIR_EXECUTION"), Date) <> dtExec(dtExec.Length - 1) Then
                            ' The new upper bound equals the old length, so the array grows by
                            ' exactly one slot.
                            ReDim Preserve dtExec(dtExec.Length)
                            dtExec(dtExec.Length - 1) = DirectCast(tmpTable.Item(i).Item("VIR_EXECUTION"), Date)
                        End If
                    End If
                End If
            Next

            For i = 0 To dtExec.Length - 1
                ' The filter text is built by FormaterDate so its format matches what Select
                ' expects for dates.
                dtExecPourFiltre = "VIR_EXECUTION = " & TurboDLL.General.FormaterDate(dtExec(i), False)
                drowVirementReference = objTableVir.Select(dtExecPourFiltre, "VIR_EXECUTION")
                ' Clone copies the schema only; rows are added from ItemArray, so the group table
                ' holds detached copies and objTableVir is not changed by the send.
                tableViewByExec = New DataView(tmpTable.Table.Clone)
                For j = 0 To drowVirementReference.Length - 1
                    ''Gestion des remises'
                    tableViewByExec.Table.Rows.Add(drowVirementReference(j).ItemArray)
                Next ' On a toutes les lignes de virements correspondant à cette date d'execution
                ' Per-date count and total, e.g. a group of rows 100 and 300 gives nbElement 2 and
                ' nMontantRemise 400.
                nbElement = drowVirementReference.Length

                nMontantRemise = 0
                For Each dRow In drowVirementReference
                    nMontantRemise = nMontantRemise + CDbl(dRow("VIR_MONTANT"))
                Next

                bErreurRejetRemise = False
                ' Only the first date passes True as the eighth argument; every later date passes
                ' False, with all other arguments identical.
                If i = 0 Then
                    bErreurEnvoiRemise = Virements.VirementsGestionRemise(intIdCompte, tableViewByExec.Table.Copy, strInfosCompte, TurboDLL.General.TransformeCStr(76, False, True), txtEmetteur.Text, dtExec(i), txtRefRemise.Text, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, bErreurRejetRemise)
                Else
                    bErreurEnvoiRemise = Virements.VirementsGestionRemise(intIdCompte, tableViewByExec.Table.Copy, strInfosCompte, TurboDLL.General.TransformeCStr(76, False, True), txtEmetteur.Text, dtExec(i), txtRefRemise.Text, False, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, bErreurRejetRemise)
                End If
                Me.Refresh()
                If bErreurEnvoiRemise Then
                    'FT 10098 : Gestion des remises
                    'Inscription dans remise - Recup du numéro
                    z = EnregistrerRemise(dtExec(i), False)
                    ' A failure at date i returns at once, leaving earlier dates sent and recorded
                    ' and later dates unsent.
                    If z > 0 Then
                        ' Only the saved rows of dtExec(i) are passed.
                        If HistorierVir(New DataView(objTableVirSauvFichierVirement, "CT_EXECUTION = " & TurboDLL.General.FormaterDate(dtExec(i), False), "", DataViewRowState.CurrentRows).ToTable(), z, "76") <> True Then
                            Alerte1.AlerteAfficherMessage(8802, "", "", "")
                            Return True
                        Else

                            ' Only rows of the current date are stamped, so each date group
                            ' carries its own remittance number and its own totals.
                            objTableVir.BeginInit()
                            'Modification de la table principale
                            For Each drowVir As DataRow In objTableVir.Rows
                                ' Rows without a date are skipped before the DirectCast.
                                If Not IsDBNull(drowVir("VIR_EXECUTION")) AndAlso DirectCast(drowVir("VIR_EXECUTION"), Date) = dtExec(i) Then
                                    drowVir("REV_NUM") = z
                                    drowVir("REV_REFERENCE") = txtRefRemise.Text
                                    drowVir("TYPE_LIBELLE") = "V.S.O.T. (Vir. Trésorerie)"
                                    drowVir("MONTANT_TOTAL") = nMontantRemise
                                    drowVir("NOMBRE_TOTAL") = nbElement
                                End If
                            Next
                            objTableVir.EndInit()
                        End If
                    Else
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Return True
                    End If
                Else
                    If bErreurRejetRemise = False Then
                        ' Shown only when no rejection was flagged, as in the single-date branch.
                        Alerte1.AlerteAfficherMessage(88021, "", "", "")
                    End If
                    ' Clearing Me.Tag and returning here stops the loop, so no later date is sent.
                    Me.Tag = Nothing
                    Return True
                End If

            Next
        End If

        ' Reached after all dates, or the single date, were sent and stamped.
        Return True
    End Function

#End Region

    Private Sub cbeTypeOpe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbeTypeOpe.SelectedIndexChanged
        ' EditValue must be set, as ToString on Nothing throws; only the exact text "Virement
        ' SEPA" shows the four SEPA controls, and any other value hides them.
        Dim strTypeOpe As String = cbeTypeOpe.EditValue.ToString
        If strTypeOpe = "Virement SEPA" Then
            LabelControl7.Visible = True
            lueCategoryPurpose.Visible = True
            chkHighPriority.Visible = True
            chkVirInstantane.Visible = True
        Else
            LabelControl7.Visible = False
            lueCategoryPurpose.Visible = False
            chkHighPriority.Visible = False
            chkVirInstantane.Visible = False
        End If
    End Sub

    Private Sub FormPrepRemiseCreditTransfert_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gbxCaracteristiques.MouseMove
        ' The tooltip follows the pointer while it is inside the check box bounds and is hidden
        ' elsewhere; the handler listens to the group box, so it fires only while the pointer
        ' moves over gbxCaracteristiques.
        If chkVirInstantane.Bounds.Contains(Me.PointToClient(Control.MousePosition)) Then
            ttc.ShowHint(chkVirInstantane.ToolTip, Control.MousePosition)
        Else
            ttc.HideHint()
        End If
    End Sub

End Class
