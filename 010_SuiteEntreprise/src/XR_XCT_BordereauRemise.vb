' Prints a bank remittance slip for international transfers from a DataSet with an "EnTete" table
' (one row per remittance) and a "Detail" table (operation rows linked to it by ID_REMISE). The
' constructor fills blank contact fields in each header row from the company's contact record and
' builds filtered views over the detail rows. Printing is driven by BeforePrint handlers that
' share two cursors. The report's BeforePrint loads the first header through fillGroupHeader, and
' DetailOperation_BeforePrint walks that header's operations one per band.
' DetailSautDePage_BeforePrint then loads the next header after a page break, so the cursors only
' stay consistent if bands print in that order.
Option Strict Off
Option Explicit On
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Public Class XR_XCT_BordereauRemise

    Private blnSautDePageAffiche As Boolean = False
    Private intParcourir As Integer = 0
    Private dvDetail As DataView = Nothing
    Private dtEnTete As DataTable
    Private dtDetail As DataTable
    ''' <summary>
    ''' Position of the header row currently shown. It starts at -1 so that the first
    ''' fillGroupHeader call moves it to row 0.
    ''' </summary>
    Private intIndiceEnteteEnTraitement As Integer = -1
    ''' <summary>
    ''' Position within tabDetailsEnTraitement of the operation last printed. fillGroupHeader resets
    ''' it to -1 for each new remittance.
    ''' </summary>
    Private intIndiceOperationEnTraitement As Integer = -1
    ''' <summary>
    ''' Detail rows whose ID_REMISE matches the current header row, refilled by each fillGroupHeader
    ''' call.
    ''' </summary>
    Private tabDetailsEnTraitement As DataRow()
    Private blnFirstRun As Boolean = True
    ''' <summary>
    ''' Copy of the optional constructor argument, kept for the life of the report.
    ''' </summary>
    Private blnForcerEditionSimplifiee As Boolean = False

    ''' <summary>
    ''' Detail rows where VIR_NUM is null. Only its first row is read, to decide whether
    ''' per-currency totals are built.
    ''' </summary>
    Private viewDataViewRecap As DataView = Nothing
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Set from RECT_DEVISE on each header load. It decides whether the header currency label is
    ''' rebuilt from per-currency totals or blanked.
    ''' </summary>
    Private ismultidevise As Boolean = False
    Private intOperationTraiteePrecedement As Integer = -1


    Public Sub New(ByVal dsImpressionPP As DataSet, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, Optional ByVal blnForcerEditionSimplifieePP As Boolean = False)

        Dim r As DataRow
        Dim temp As DataRow

        Try

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP

            dtEnTete = dsImpressionPP.Tables("EnTete")
            If dtEnTete IsNot Nothing Then

                For Each temp In dtEnTete.Rows

                    ' Reads the contact attached to the company whose SOC_NOM matches this header
                    ' row. The name goes through CleanSqlArgument before being placed inside
                    ' quotes in the query.
                    r = RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & CleanSqlArgument(TransformeCStr(temp("SOC_NOM"), False, True), False) & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), Nothing, True, -1, Nothing, Nothing)

                    ' When the company has no contact row, the header row is left exactly as
                    ' supplied.
                    If r IsNot Nothing Then
                        ' Only blank fields are filled, so values already in the header take
                        ' precedence. For example, an empty CONTACT with CTC_NOM "A" and
                        ' CTC_PRENOM "B" becomes "A B".
                        If Trim(TransformeCStr(temp("CONTACT"), False, True)) = "" Then
                            temp("CONTACT") = TransformeCStr(r("CTC_NOM"), False, True) & " " & TransformeCStr(r("CTC_PRENOM"), False, True)
                        End If

                        If Trim(TransformeCStr(temp("CTC_TEL"), False, True)) = "" Then
                            temp("CTC_TEL") = TransformeCStr(r("CTC_TEL"), False, True)
                        End If

                        If Trim(TransformeCStr(temp("CTC_FAX"), False, True)) = "" Then
                            temp("CTC_FAX") = TransformeCStr(r("CTC_FAX"), False, True)
                        End If

                    End If

                Next
            End If

            dtDetail = dsImpressionPP.Tables("Detail")
            Me.Name = "XR_SCT_BordereauRemise"

            ' Unfiltered view over all detail rows.
            dvDetail = New DataView(dtDetail)

            ' Splits the detail rows by whether VIR_NUM is set. Both views track current rows, so
            ' later edits to dtDetail show up in them.
            viewDataView = New DataView(dtDetail, "Not VIR_NUM Is Null", "", DataViewRowState.CurrentRows)
            viewDataViewRecap = New DataView(dtDetail, "VIR_NUM Is Null", "", DataViewRowState.CurrentRows)

            Me.Text31.Text = TurboDLL.General.gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch e As Exception
            ' Rethrows with the original message minus its last character, followed by the text
            ' after the last dot of Me.ToString. For example, "Erreur." becomes "Erreur dans la
            ' création de …".
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the next header row and, while rows remain, fills every header label from it and
    ''' loads its operations. Once past the last row, a call changes nothing, so the labels keep
    ''' their previous values.
    ''' </summary>
    Private Sub fillGroupHeader()

        Dim strIban As String
        Dim strCategoryPurpose As String = "Virement international"

        intIndiceEnteteEnTraitement += 1

        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then

            ' With a CATEGORY_PURPOSE code X, the label reads "Virement international - X (…)",
            ' where the bracket holds the text from TraduireCategoryPurpose. Without a code, the
            ' plain default is kept.
            If Not IsEmpty(dtEnTete.Rows(intIndiceEnteteEnTraitement)("CATEGORY_PURPOSE"), True) Then
                strCategoryPurpose = String.Format("Virement international - {0} ({1})", dtEnTete.Rows(intIndiceEnteteEnTraitement)("CATEGORY_PURPOSE"), TraduireCategoryPurpose(CStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("CATEGORY_PURPOSE"))))
            End If
            XrLabelTypeVirement_Value.Text = strCategoryPurpose

            lblHighPriority.Visible = False
            ' HIGH_PRIORITY is optional in the table, so the column is checked first. Reading a
            ' missing column through the DataRow indexer would throw.
            If dtEnTete.Columns.Contains("HIGH_PRIORITY") Then
                If Not IsEmpty(dtEnTete.Rows(intIndiceEnteteEnTraitement)("HIGH_PRIORITY"), True) Then
                    If TransformeCBool(dtEnTete.Rows(intIndiceEnteteEnTraitement)("HIGH_PRIORITY")) Then
                        lblHighPriority.Visible = True
                    End If
                End If
            End If

            lblRemettantTire_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("SOC_NOM").ToString
            ' The contact, telephone and fax bands are shown only when their value is non-empty,
            ' so blank lines are not printed.
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CONTACT").ToString <> "" Then
                GroupHeaderContact.Visible = True
                lblContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CONTACT").ToString
            Else
                GroupHeaderContact.Visible = False
            End If
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_TEL").ToString <> "" Then
                GroupHeaderTel.Visible = True
                lblTelContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_TEL").ToString
            Else
                GroupHeaderTel.Visible = False
            End If
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_FAX").ToString <> "" Then
                GroupHeaderFax.Visible = True
                lblFax_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_FAX").ToString
            Else
                GroupHeaderFax.Visible = False
            End If

            ' The IBAN is formatted first, then the account title is appended in brackets when
            ' present.
            strIban = GeneralFormaterIbanBban(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_IBAN").ToString, 1, "")
            If Not IsEmpty(TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_INTITULE"), False, True), True) Then
                strIban += " (" & TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_INTITULE"), False, True) & ")"
            End If

            lblIBANSociete_Value.Text = strIban

            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_REF_ID").ToString <> "" Then
                lblReferenceRemise_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_REF_ID").ToString
            Else
                lblReferenceRemise_Value.Text = "-"
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_AGENCE").ToString <> "" Then
                lblDomiciliation_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_AGENCE").ToString
            Else
                lblDomiciliation_Value.Text = "-"
            End If

            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DATE"), False, True) = "" Then
                lblDateDExecution_Value.Text = "-"
            Else
                ' Converts the stored date to text, parses it back with CDate and formats it. The
                ' text must therefore be parseable under the current culture.
                lblDateDExecution_Value.Text = Format(CDate(TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DATE"), False, True)), "")
            End If

            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_NOMBRE_TOTAL"), False, True) = "" Then
                lblNombreDEurovirementsSEPA_Value.Text = "-"
            Else
                lblNombreDEurovirementsSEPA_Value.Text = TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_NOMBRE_TOTAL"), False, True)
            End If
            ' Only the exact text "Multi-Devises" switches to per-currency totals. Any other
            ' currency blanks the currency label, and the total carries the currency code in
            ' brackets instead.
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DEVISE").ToString = "Multi-Devises" Then
                ismultidevise = True
            Else
                ismultidevise = False
                lblCT_DEVISE_ENTETE.Text = ""
            End If
            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_MONTANT_TOTAL"), False, True) = "" Then
                lblMontantDeLaRemiseEUR_Value.Text = "-"
            Else
                ' For example, 1234567.5 with RECT_DEVISE "EUR" gives "1,234,567.50 (EUR)". The
                ' group and decimal separators follow the current culture.
                lblMontantDeLaRemiseEUR_Value.Text = Format(TransformeCDbl(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") & " (" & dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DEVISE").ToString & ")"
            End If

            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("ULTIMATE_DEBTOR"), False, True) = "" Then
                lblDonneurDordreInitialTitre.Visible = False
                lblDonneurDordreInitialValue.Visible = False
            Else
                lblDonneurDordreInitialTitre.Visible = True
                lblDonneurDordreInitialValue.Visible = True
                lblDonneurDordreInitialValue.Text = TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("ULTIMATE_DEBTOR"), False, True)
            End If

            If ismultidevise = True Then
                ' Per-currency totals are built only when the first VIR_NUM-null row has an empty
                ' VIR_DEVISE_ENTETE, so that row must exist whenever the remittance is
                ' multi-currency.
                If viewDataViewRecap(0)("VIR_DEVISE_ENTETE").ToString = "" Then
                    Dim nbLigne As Integer = 1
                    Dim temp As String = ""
                    Dim montant As Double = 0.0
                    Dim premier As Boolean = True
                    Dim strDevisePrecedente As String = ""

                    ' Selects from the underlying dtDetail table, so the VIR_NUM filter of
                    ' viewDataView does not apply here. Sorting by CT_DEVISE puts equal currencies
                    ' side by side, so each run of rows is summed into one total.
                    For Each drvODetail As DataRow In viewDataView.Table.Select("ID_REMISE = " & dtEnTete.Rows(intIndiceEnteteEnTraitement)("ID_REMISE").ToString, "CT_DEVISE ASC")

                        ' Worked trace: EUR 100, EUR 50, USD 20. The first row starts EUR at 100
                        ' and the second adds 50 to reach 150. The third row writes the EUR 150
                        ' line and starts USD at 20. After the loop the USD line is appended,
                        ' giving two lines and nbLigne 2.
                        If strDevisePrecedente = "" Then
                            strDevisePrecedente = drvODetail("CT_DEVISE").ToString
                            ' DirectCast requires CT_MONTANT to be stored as Double. Any other
                            ' stored type raises InvalidCastException.
                            montant = DirectCast(drvODetail("CT_MONTANT"), Double)
                        ElseIf strDevisePrecedente <> drvODetail("CT_DEVISE").ToString Then
                            nbLigne += 1
                            ' A line feed separates totals, but none is added before the first
                            ' total.
                            If premier = False Then
                                temp += vbLf
                            End If
                            premier = False
                            temp = temp + FormaterMontant(CStr(montant), 2) & " " & (strDevisePrecedente)
                            strDevisePrecedente = CStr(drvODetail("CT_DEVISE"))
                            montant = DirectCast(drvODetail("CT_MONTANT"), Double)
                        Else
                            montant += DirectCast(drvODetail("CT_MONTANT"), Double)
                        End If

                    Next
                    If premier = False Then
                        temp += vbLf
                    End If

                    ' The last currency is still pending after the loop and is written here. With
                    ' no matching rows, this prints a zero amount with an empty currency.
                    temp = temp + FormaterMontant(CStr(montant), 2) & " " & (strDevisePrecedente)
                    ' The label height grows by 15 per currency line, so two currencies give a
                    ' height of 30.
                    lblCT_DEVISE_ENTETE.Size = New Size(lblCT_DEVISE_ENTETE.Size.Width, 15 * nbLigne)
                    lblCT_DEVISE_ENTETE.Text = ""
                    ' Multiline is switched on before the text is set, so the line feeds wrap onto
                    ' separate lines.
                    lblCT_DEVISE_ENTETE.Multiline = True
                    lblCT_DEVISE_ENTETE.Text = temp
                End If

            End If


            ' ID_REMISE is placed unquoted in the filter expression, so it must be a numeric
            ' value. Resetting the operation cursor makes the next DetailOperation print start at
            ' the first row.
            tabDetailsEnTraitement = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intIndiceEnteteEnTraitement)("ID_REMISE").ToString)
            intIndiceOperationEnTraitement = -1
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides all six header group bands together. The operation handler uses it so headers
    ''' print only at the start of a remittance.
    ''' </summary>
    Private Sub affichageHeader(ByVal afficher As Boolean)
        GroupHeaderInfo.Visible = afficher
        GroupHeaderContact.Visible = afficher
        GroupHeaderTel.Visible = afficher
        GroupHeaderFax.Visible = afficher
        GroupHeaderRemettant.Visible = afficher
        GroupHeaderDomiciliation.Visible = afficher
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' With no header rows, the whole report is cancelled rather than printing an empty slip.
        If dtEnTete Is Nothing OrElse dtEnTete.Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        ' A media value of 1 selects the title for teletransmitted remittances.
        If gintMediaUtilise = 1 Then
            Me.lblTitre.Text = "Bordereau de remise en banque de virements internationaux télétransmis"
        Else
            Me.lblTitre.Text = "Bordereau de remise en banque de virements internationaux"
        End If
        ' The beneficiary code column is hidden only in the transmission and parapheur modules.
        If gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule() OrElse gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule() Then
            lblCodeBeneficiaire.Visible = False
            lblBENEF_CODE.Visible = False
        Else
            lblCodeBeneficiaire.Visible = True
            lblBENEF_CODE.Visible = True
        End If

        intParcourir = 0

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' The Detail band is repeated once per detail row even though no data source is bound. The
        ' row data comes from tabDetailsEnTraitement, not from the band.
        Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count

        ' A non-detailed edition in the transmission module hides the header and operation bands
        ' and leaves only the page-break band visible.
        If gblnEditionDetailleeTrans = False Then
            If gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule() Then
                GroupHeaderEnTete.Visible = False
                DetailOperation.Visible = False
                XrCrossBandBox2.Visible = False
                XrCrossBandBox1.Visible = False
                DetailSautDePage.Visible = True
            End If
        End If

        ' On the first print the index is -1, so this loads header row 0.
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then
            fillGroupHeader()
        End If

    End Sub

    ''' <summary>
    ''' Each band print consumes the next operation of the current remittance. It does nothing when
    ''' the remittance has no rows or all of them are already printed.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint

        Dim strIban As String


        If Not tabDetailsEnTraitement Is Nothing AndAlso tabDetailsEnTraitement.Length > 0 Then

            intIndiceOperationEnTraitement += 1

            If intIndiceOperationEnTraitement < tabDetailsEnTraitement.Length Then

                lblDestinataire.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_RS"), False, True)

                Me.lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("BENEF_CODE"), False, True)

                strIban = GeneralFormaterIbanBban(TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_IBAN"), False, True), 1, "")
                lblIBAN.Text = strIban

                ' The BIC is shown as-is, or left blank when IsEmpty reports no value.
                lblBICDeLaBanque.Text = If(IsEmpty(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_BQE_BIC"), True), "", tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_BQE_BIC").ToString)

                If TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True) <> "" Then
                    lblCodeEco.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True)
                Else
                    lblCodeEco.Text = "-"
                End If

                If TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True) <> "" Then
                    lblCodeEco.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True)
                Else
                    lblCodeEco.Text = "-"
                End If

                ' The raw charge code set here is translated later by lblCodeFrais_BeforePrint
                ' when the label prints.
                If TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_FRAIS"), False, True) <> "" Then
                    lblCodeFrais.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_FRAIS"), False, True)
                Else
                    lblCodeFrais.Text = "-"
                End If

                lblReference.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_REF_ID").ToString
                lblMotif.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_RI").ToString

                lblMontant.Text = Format(TransformeCDbl(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00")
                Me.lbDevise.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_DEVISE").ToString

                If TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_MODE_REG_TEXT"), False, True) <> "" Then
                    ' The code "TRF" is displayed as "Virement". Any other non-blank code is shown
                    ' unchanged, and a blank code shows "-".
                    If TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_MODE_REG_TEXT"), False, True) = "TRF" Then
                        lblModeReglement.Text = "Virement"
                    Else
                        lblModeReglement.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_MODE_REG_TEXT"), False, True)
                    End If
                Else
                    lblModeReglement.Text = "-"
                End If

                ' The final-beneficiary line is printed only when ULTIMATE_CREDITOR is neither
                ' DBNull, Nothing nor empty.
                If IsDBNull(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR")) OrElse _
                    IsNothing(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR")) = True Then
                    lblBeneficiaireFinal.Text = String.Empty
                Else
                    If tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR").ToString <> "" Then
                        lblBeneficiaireFinal.Text = "Bénéficiaire final : " & tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR").ToString
                    Else
                        lblBeneficiaireFinal.Text = String.Empty
                    End If
                End If

                ' On the last operation of a remittance that is not the final one, the page-break
                ' band is shown so the next header loads, and the header bands are re-enabled. For
                ' example, with 2 headers and 3 operations in the first, operations 0 and 1 hide
                ' the headers and operation 2 shows the break.
                If intIndiceOperationEnTraitement = tabDetailsEnTraitement.Length - 1 AndAlso intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
                    DetailSautDePage.Visible = True
                    XrLabelTypeVirement_Titre.Text = "Type de Virement :"

                    affichageHeader(True)
                Else
                    DetailSautDePage.Visible = False
                    ' Between operations of the same remittance the header bands and transfer-type
                    ' label are hidden, so the header does not repeat.
                    affichageHeader(False)

                    XrLabelTypeVirement_Value.Text = String.Empty
                    XrLabelTypeVirement_Titre.Text = String.Empty
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs at the end of each remittance. It checks the index before fillGroupHeader increments
    ''' it.
    ''' </summary>
    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint

        ' With 3 headers at index 1, the break stays visible and the fill moves to index 2. On the
        ' next print index 2 is not below 2, so the break is hidden and no header is loaded.
        If intIndiceEnteteEnTraitement >= dtEnTete.Rows.Count - 1 Then
            XrPageBreak1.Visible = False
        End If

        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
            fillGroupHeader()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the charge codes SHAR, BEN and OUR with French wording at print time. Any other
    ''' code, including "-", prints unchanged.
    ''' </summary>
    Private Sub lblCodeFrais_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblCodeFrais.BeforePrint
        If lblCodeFrais.Text.Equals("SHAR") Then
            lblCodeFrais.Text = "Emetteur et Bénéficiaire"
        ElseIf lblCodeFrais.Text.Equals("BEN") Then
            lblCodeFrais.Text = "Bénéficiaire"
        ElseIf lblCodeFrais.Text.Equals("OUR") Then
            lblCodeFrais.Text = "Emetteur"
        End If
    End Sub

    Private Sub lblVIR_EXECUTION_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

    End Sub
End Class
