''' <summary>
''' Prints the detail of a stored international transfer. Before the report prints, XR_BeforePrint
''' loads the VIREMENT row whose VIR_NUM equals the globally selected element id, adds two derived
''' columns (a formatted IBAN/BBAN and a reformatted amount), and picks which group header is
''' visible. Each time the detail band is about to print, Detail_BeforePrint copies the row at the
''' shared cursor intParcourir into the labels and advances the cursor. The report-level handler
''' must run first, because it resets the cursor and fills the table that the detail handler reads.
''' </summary>
Public Class XR_VIRINT_VirementsStockDetail

    ''' <summary>
    ''' Index of the row the next detail band prints. XR_BeforePrint resets it to 0, and the end of
    ''' Detail_BeforePrint increments it.
    ''' </summary>
    Private intParcourir As Integer = 0
    Private intIdProfil As Integer = 0
    ''' <summary>
    ''' Rows loaded by XR_BeforePrint. It stays Nothing until that handler has run.
    ''' </summary>
    Private objDataTable As DataTable = Nothing
    Public Sub New()

        MyBase.New()
        Try
            Me.InitializeComponent()
            Me.Text7.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the text
            ' after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub XR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Dim strRequete As String

        ' Resetting the cursor makes a repeated print start again from the first row.
        intParcourir = 0
        ' With no bound data source, these settings make the detail band print once, so
        ' Detail_BeforePrint still runs. The count is replaced by the real row count further down.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True

        ' The selected id is concatenated directly into the WHERE clause on VIR_NUM.
        strRequete = "SELECT BENEF_CODE, " & _
                " VIR_MONTANT, VIR_REF_OPE, " & _
                " VIR_EXECUTION, " & _
                " VIR_RS, VIR_AD1, " & _
                " VIR_AD2, " & _
                " VIR_AD3, " & _
                " VIR_IDNAT, " & _
                " VIR_AGENCE, " & _
                " VIR_TYPE, " & _
                " VIR_NBDECIMALE, " & _
                " VIR_BENEF_CODEPAYS, " & _
                " VIR_BQE_NOM, " & _
                " VIR_BQE_BIC, " & _
                " VIR_BQE_CODEPAYS, " & _
                " VIR_IBAN, " & _
                " VIR_DEVISE, " & _
                " VIR_TEL, " & _
                " VIR_MOTIF1, " & _
                " VIR_MOTIF2, " & _
                " VIR_MOTIF3, " & _
                " VIR_MOTIF4 " & _
            " FROM VIREMENT " _
            & " WHERE VIR_NUM = " & SuiteEntreprise.General.gintIdElementSelectionne & ";"

        Me.objDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The two derived columns are added only when absent; the display reads VIR_IBAN2 and
        ' VIR_MONTANT2 instead of the raw fields.
        If Not Me.objDataTable.Columns.Contains("VIR_MONTANT2") Then
            Me.objDataTable.Columns.Add(New System.Data.DataColumn("VIR_MONTANT2", System.Type.GetType("System.Double")))
        End If
        If Not Me.objDataTable.Columns.Contains("VIR_IBAN2") Then
            Me.objDataTable.Columns.Add(New System.Data.DataColumn("VIR_IBAN2"))
        End If
        If Not Me.objDataTable Is Nothing And Me.objDataTable.Rows.Count > 0 Then
            ' Formatting needs VIR_IBAN, VIR_TYPE and VIR_BQE_CODEPAYS to be non-null, and
            ' VIR_IBAN and VIR_TYPE to be non-empty. Otherwise VIR_IBAN2 stays DBNull.
            If Me.objDataTable.Rows(0)("VIR_IBAN") IsNot DBNull.Value AndAlso _
                        Me.objDataTable.Rows(0)("VIR_TYPE") IsNot DBNull.Value AndAlso _
                        Me.objDataTable.Rows(0)("VIR_BQE_CODEPAYS") IsNot DBNull.Value AndAlso _
                        Me.objDataTable.Rows(0)("VIR_IBAN").ToString <> "" AndAlso _
                        Me.objDataTable.Rows(0)("VIR_TYPE").ToString <> "" Then
                    Me.objDataTable.Rows(0)("VIR_IBAN2") = SuiteEntreprise.General.GeneralFormaterIbanBban(CStr(Me.objDataTable.Rows(0)("VIR_IBAN")), CInt(Me.objDataTable.Rows(0)("VIR_TYPE")), CStr(Me.objDataTable.Rows(0)("VIR_BQE_CODEPAYS")))
                End If

            ' Only the first row is enriched; any other rows keep DBNull in both derived columns.
            If Me.objDataTable.Rows(0)("VIR_MONTANT") IsNot DBNull.Value Then
                ' The amount is formatted with VIR_NBDECIMALE decimals and parsed back to a
                ' Double. Detail_BeforePrint formats it again for display with the same decimal
                ' count.
                Me.objDataTable.Rows(0)("VIR_MONTANT2") = TurboDLL.General.TransformeCDbl(TurboDLL.General.FormaterMontant(CStr(Me.objDataTable.Rows(0)("VIR_MONTANT")), CInt(Me.objDataTable.Rows(0)("VIR_NBDECIMALE"))), 0)
            End If
        End If

        ' With no rows, message 8108 is raised with the query text and the handler stops, leaving
        ' the header visibility and header labels unset.
        If Me.objDataTable Is Nothing OrElse Me.objDataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8108, strRequete, "", "")
            Exit Sub
        End If
        ' One detail band per loaded row; Detail_BeforePrint cancels any band past the last row.
        Me.Detail.RepeatCountOnEmptyDataSource = Me.objDataTable.Rows.Count

        ' The RFT-module flag decides which of the two group headers is shown; exactly one is
        ' visible.
        If Not SuiteEntreprise.General.gblnModuleRFTEnCours Then
            Me.GroupHeaderVirInt.Visible = True
            Me.GroupHeaderVirIntAExecutionDeplacee.Visible = False
        Else
            Me.GroupHeaderVirInt.Visible = False
            Me.GroupHeaderVirIntAExecutionDeplacee.Visible = True
        End If

        ' Print timestamp shown in the header, formatted day/month/year hour:minute.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblNomSocieteVirementInternational.Text = TurboDLL.General.gstrSocieteSelectionne
        Me.lblNomSocieteVirementInternationalAExecutionDeplacee.Text = TurboDLL.General.gstrSocieteSelectionne

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Cancelling stops printing once the cursor has passed the last row, so no empty band
        ' appears.
        If intParcourir >= objDataTable.Rows.Count Then
            e.Cancel = True
            Exit Sub
        End If
        Me.lblCodeBeneficiaire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("BENEF_CODE"), False, True)
        Me.lblRaisonSociale.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_RS"), False, True)
        Me.lblIdNational.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IDNAT"), False, True)
        Me.lblCodePays.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BENEF_CODEPAYS"), False, True)

        ' When VIR_AD2 is empty, the address is VIR_AD1 and VIR_AD3 on two lines, which avoids a
        ' blank middle line.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) = "" Then
            Me.lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & ControlChars.CrLf & _
                TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD3"), False, True)
        Else
            Me.lblAdresse.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD1"), False, True) & ControlChars.CrLf & _
                TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD2"), False, True) & ControlChars.CrLf & _
                TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AD3"), False, True)
        End If
        Me.lblTelephone.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_TEL"), False, True)

        Me.lblLibelleCompte.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_AGENCE"), False, True)
        Me.lblBanque.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_NOM"), False, True)
        Me.lblCodePaysCompteBancaire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_CODEPAYS"), False, True)
        Me.lblCodeBICCompteBancaire.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_BQE_BIC"), False, True)
        Me.lblIBANBBAN.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_IBAN2"), False, True)

        ' The amount is blank when VIR_MONTANT2 was never filled. Otherwise it is the formatted
        ' amount followed by a space and the VIR_DEVISE value.
        If objDataTable.Rows(intParcourir)("VIR_MONTANT2") Is DBNull.Value Then
            Me.lblMontant.Text = ""
        Else
            Me.lblMontant.Text = TurboDLL.General.FormaterMontant(CStr(objDataTable.Rows(intParcourir)("VIR_MONTANT2")), CInt(objDataTable.Rows(intParcourir)("VIR_NBDECIMALE"))) & " " & objDataTable.Rows(intParcourir)("VIR_DEVISE").ToString
        End If
        ' A dash is shown when there is no execution date.
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), False, True) = "" Then
            Me.lblDateExecution.Text = "-"
        Else
            Me.lblDateExecution.Text = Format(objDataTable.Rows(intParcourir)("VIR_EXECUTION"), "dd/MM/yyyy")
        End If
        Me.lblReferenceRemise.Text = TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_REF_OPE"), False, True)
        ' Non-empty motifs are joined, each of the first three followed by CrLf and MOTIF4 without
        ' one. For example, MOTIF1 "A", MOTIF2 "", MOTIF3 "C", MOTIF4 "" gives "A", CrLf, "C",
        ' CrLf.
        Dim strmotif As String = ""
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF1"), False, True) <> "" Then
            strmotif = strmotif & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF1"), False, True) & ControlChars.CrLf
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF2"), False, True) <> "" Then
            strmotif = strmotif & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF2"), False, True) & ControlChars.CrLf
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF3"), False, True) <> "" Then
            strmotif = strmotif & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF3"), False, True) & ControlChars.CrLf
        End If
        If TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF4"), False, True) <> "" Then
            strmotif = strmotif & TurboDLL.General.TransformeCStr(objDataTable.Rows(intParcourir)("VIR_MOTIF4"), False, True)
        End If
        Me.lblMotif.Text = strmotif

        ' Advancing the cursor here means the next detail band reads the next row.
        Me.intParcourir = Me.intParcourir + 1
    End Sub

End Class
