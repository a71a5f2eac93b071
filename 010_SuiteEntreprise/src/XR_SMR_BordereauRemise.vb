' Prints a bank remittance slip for SEPAmail payment requests, with one header block per
' remittance followed by its operations. The constructor takes the "EnTete" and "Detail" tables
' and fills blank contact fields in each header row from the company's contact record. The
' BeforePrint handlers then walk both tables through shared index fields: the report-level handler
' loads the first remittance, the operation band uses one detail row each time it prints, and the
' page-break band moves to the next remittance. fillGroupHeader is the only method that moves the
' header index, and each call resets the operation index for the new remittance.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Public Class XR_SMR_BordereauRemise
    Private blnSautDePageAffiche As Boolean = False
    Private intParcourir As Integer = 0
    Private dvDetail As DataView = Nothing
    Private dtEnTete As DataTable
    Private dtDetail As DataTable
    ''' <summary>
    ''' Row index into dtEnTete. It starts at -1 so the first fillGroupHeader call lands on row 0.
    ''' </summary>
    Private intIndiceEnteteEnTraitement As Integer = -1
    ''' <summary>
    ''' Row index into tabDetailsEnTraitement. fillGroupHeader sets it back to -1 for each
    ''' remittance.
    ''' </summary>
    Private intIndiceOperationEnTraitement As Integer = -1
    ''' <summary>
    ''' Detail rows whose ID_REMISE matches the current header row, kept in table order.
    ''' </summary>
    Private tabDetailsEnTraitement() As DataRow
    Private blnFirstRun As Boolean = True
    Private blnForcerEditionSimplifiee As Boolean = False
    Private intOperationTraiteePrecedement As Integer = -1

    Public Sub New(ByVal dsImpressionPP As DataSet, _
                   ByVal strTabTriPP As String(), _
                   ByVal strTabOrdreTriPP As DevExpress.XtraReports.UI.XRColumnSortOrder(), Optional ByVal blnForcerEditionSimplifieePP As Boolean = False)

        Try

            ' Cet appel est requis par le Concepteur de Rapport.
            InitializeComponent()
            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            If gblnAdministrationDesLanguesEnCours Then
                ' When language administration is running, the constructor stops here and dtEnTete
                ' stays Nothing. Me_BeforePrint then cancels printing.
                Exit Sub
            End If
            blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP

            dtEnTete = dsImpressionPP.Tables("EnTete")
            If dtEnTete IsNot Nothing Then
                For Each dr As DataRow In dtEnTete.Rows
                    Dim RowEntreprise As Data.DataRow
                    ' Looks up the contact of the company named in SOC_NOM. If no row comes back,
                    ' the header row is left unchanged.
                    RowEntreprise = RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & CleanSqlArgument(TransformeCStr(dr("SOC_NOM"), False, True), False) & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", ListeModule.ModuleSociete.BDD(), Nothing, True, -1, Nothing, Nothing)
                    If Not RowEntreprise Is Nothing Then
                        ' Only blank fields are filled from the company contact, so values already
                        ' in the header row are kept.
                        If Trim(TransformeCStr(dr("CONTACT"), False, True)) = "" Then
                            dr("CONTACT") = TransformeCStr(RowEntreprise("CTC_NOM"), False, True) & " " & TransformeCStr(RowEntreprise("CTC_PRENOM"), False, True)
                        End If
                        If Trim(TransformeCStr(dr("CTC_TEL"), False, True)) = "" Then
                            dr("CTC_TEL") = TransformeCStr(RowEntreprise("CTC_TEL"), False, True)
                        End If
                        If Trim(TransformeCStr(dr("CTC_FAX"), False, True)) = "" Then
                            dr("CTC_FAX") = TransformeCStr(RowEntreprise("CTC_FAX"), False, True)
                        End If
                    End If
                Next
            End If


            dtDetail = dsImpressionPP.Tables("Detail")
            Me.Name = "XR_SMR_BordereauRemise"

            dvDetail = New DataView(dtDetail)

            Text31.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the short
            ' class name taken after the last dot of the type name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next header row, then fills the header labels from it. If the index has passed
    ''' the last row, nothing is set and the labels keep the previous remittance's values.
    ''' </summary>
    Private Sub fillGroupHeader()
        intIndiceEnteteEnTraitement = intIndiceEnteteEnTraitement + 1
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then
            Dim strLibelle As String
            strLibelle = Traduire("Demande de règlement SEPAmail")
            XrLabelTypeVirement_Value.Text = strLibelle
            lblRemettantTire_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("SOC_NOM").ToString

            ' Each of the contact, phone and fax bands is shown only when its value is non-empty,
            ' so missing fields take no space on the page.
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CONTACT").ToString <> "" Then
                GroupHeaderContact.Visible = True
                lblContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CONTACT").ToString
            Else
                GroupHeaderContact.Visible = False
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_TEL").ToString <> "" Then
                GroupHeaderTel.Visible = True
                lblTelContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_TEL").ToString
            Else
                GroupHeaderTel.Visible = False
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_FAX").ToString <> "" Then
                GroupHeaderFax.Visible = True
                lblFax_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_FAX").ToString
            Else
                GroupHeaderFax.Visible = False
            End If

            lblIBANSociete_Value.Text = GeneralFormaterIbanBban(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_IBAN").ToString, 1, "")
            lblQXBANSociete_Value.Text = GeneralFormaterQXBAN(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_QXBAN").ToString, 1)

            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_AGENCE").ToString <> "" Then
                lblDomiciliation_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_AGENCE").ToString
            Else
                lblDomiciliation_Value.Text = "-"
            End If

            ' An empty date shows "-". Any other value is parsed by CDate and printed as
            ' dd/MM/yyyy.
            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_DATE"), False, True) = "" Then
                lblDateDExecution_Value.Text = "-"
            Else
                lblDateDExecution_Value.Text = Format(CDate(TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_DATE"), False, True)), "dd/MM/yyyy")
            End If

            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_NOMBRE_TOTAL"), False, True) = "" Then
                lblNombreDEurovirementsSEPA_Value.Text = "-"
            Else
                lblNombreDEurovirementsSEPA_Value.Text = TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_NOMBRE_TOTAL"), False, True)
            End If

            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_MONTANT_TOTAL"), False, True) = "" Then
                lblMontantDeLaRemiseEUR_Value.Text = "-"
            Else
                ' The total is printed with group separators and two decimals under the current
                ' culture, followed by " EUR". An empty total shows "-".
                lblMontantDeLaRemiseEUR_Value.Text = Format(TransformeCDbl(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REDRE_MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") & " EUR"
            End If

            ' The title and value labels are hidden or shown together, so the title never appears
            ' without its value.
            If TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("ULTIMATE_DEBTOR"), False, True) = "" Then
                lblDonneurDordreInitialTitre.Visible = False
                lblDonneurDordreInitialValue.Visible = False
            Else
                lblDonneurDordreInitialTitre.Visible = True
                lblDonneurDordreInitialValue.Visible = True
                lblDonneurDordreInitialValue.Text = TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("ULTIMATE_DEBTOR"), False, True)
            End If

            ' Builds a filter such as "ID_REMISE = 42", with the ID written without quotes. The
            ' matching rows become the operation list for this remittance.
            tabDetailsEnTraitement = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("ID_REMISE").ToString)
            intIndiceOperationEnTraitement = -1


        End If
    End Sub

    ''' <summary>
    ''' Shows or hides all six group-header bands together.
    ''' </summary>
    Private Sub affichageHeader(ByVal afficher As Boolean)
        GroupHeaderInfo.Visible = afficher
        GroupHeaderContact.Visible = afficher
        GroupHeaderTel.Visible = afficher
        GroupHeaderFax.Visible = afficher
        GroupHeaderRemettant.Visible = afficher
        GroupHeaderDomiciliation.Visible = afficher
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' With no header rows, there is nothing to print, so the whole report is cancelled.
        If dtEnTete Is Nothing OrElse dtEnTete.Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        ' A media value of 1 gives the plain title. Any other value uses the title that adds
        ' "magnétiques".
        If gintMediaUtilise = 1 Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de demandes de règlement SEPAmail")
        Else
            lblTitre.Text = Traduire("Bordereau de remise en banque de demandes de règlement SEPAmail magnétiques")
        End If
        ' The beneficiary-code column is hidden in the Transmission and Parapheur modules.
        If gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule OrElse gstrModuleSelectionne = ListeModule.ModuleParapheur.ValeurModule Then
            lblCodeBeneficiaire.Visible = False
            lblBENEF_CODE.Visible = False
        Else
            lblCodeBeneficiaire.Visible = True
            lblBENEF_CODE.Visible = True
        End If

        intParcourir = 0
        lblDate.Text = Format(Now(), "dd/MM/yyyy")
        ' The Detail band repeats once per row of the whole Detail table. That gives one
        ' repetition per operation across all remittances.
        Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
        'V 2:  Traitement sans entete 
        If Not gblnEditionDetailleeTrans AndAlso gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule Then
            GroupHeaderEnTete.Visible = False
            DetailOperation.Visible = False
            XrCrossBandBox2.Visible = False
            XrCrossBandBox1.Visible = False
            DetailSautDePage.Visible = True
        End If
        ' On the first print the index is -1, so this call loads header row 0 and its operations.
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then
            fillGroupHeader()
        End If
    End Sub


    Private Sub DetailOperation_AfterPrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailOperation.AfterPrint
    End Sub

    ''' <summary>
    ''' Each printing of this band uses the next row of the current remittance. Once the index
    ''' passes the end of the array, the labels keep their last values.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        ' Si pas de details 
        If Not tabDetailsEnTraitement Is Nothing AndAlso tabDetailsEnTraitement.Length > 0 Then
            intIndiceOperationEnTraitement = intIndiceOperationEnTraitement + 1
            If intIndiceOperationEnTraitement < tabDetailsEnTraitement.Length Then
                lblDestinataire.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_RS"), False, True)
                lblBENEF_CODE.Text = DirectCast(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_RS"), String)

                Dim strIban As String

                strIban = tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_IBAN")
                ' An account starting with "QX" is formatted as a QXBAN. Any other value is
                ' formatted as an IBAN/BBAN.
                If strIban.StartsWith("QX") Then
                    lblIBAN.Text = GeneralFormaterQXBAN(TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_IBAN"), False, True), 1)
                Else
                    lblIBAN.Text = GeneralFormaterIbanBban(TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_IBAN"), False, True), 1, "")
                End If


                lblDateExpiration.Text = If(IsEmpty(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_BQE_BIC"), True), "", tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_BQE_BIC").ToString)
                If TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_OPTIONS"), False, True) <> "" Then
                    lblOptions.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_OPTIONS"), False, True)
                Else
                    lblOptions.Text = ""
                End If
                ' A REDRE_EXPIRATION equal to DateTime.MinValue means no expiration and shows "-".
                If DirectCast(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("REDRE_EXPIRATION"), DateTime) = DateTime.MinValue Then
                    lblDateExpiration.Text = "-"
                Else
                    lblDateExpiration.Text = Format(CDate(TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("REDRE_EXPIRATION"), False, True)), "dd/MM/yyyy")
                End If

                lblReference.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_REF_ID").ToString
                lblMotif.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_RI").ToString

                lblMontant.Text = Format(TransformeCDbl(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
                ' Ajouter la presence de Piece jointe
                lblPJ.Text = If(IsEmpty(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("ID_PIECE_JOINTE"), True), "", Traduire("Avec pièce jointe"))

                ' Ajouter l'information Destinataire final
                If Not IsDBNull(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("ULTIMATE_DEBTOR")) AndAlso
                    Not IsNothing(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("ULTIMATE_DEBTOR")) Then
                    If tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("ULTIMATE_DEBTOR").ToString <> "" Then
                        lblBeneficiaireFinal.Text = Traduire("Destinataire final :") & " " & tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("ULTIMATE_DEBTOR").ToString
                    Else
                        lblBeneficiaireFinal.Text = String.Empty
                    End If
                Else
                    lblBeneficiaireFinal.Text = String.Empty
                End If

                ' Example with two remittances of 3 and 2 operations. At operation index 2, which
                ' is length 3 - 1, header 0 is below 1, so the page-break band and the headers are
                ' shown. At the last operation of the final remittance this test fails, so no
                ' break is added.
                If (intIndiceOperationEnTraitement = tabDetailsEnTraitement.Length - 1) AndAlso (intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1) Then
                    DetailSautDePage.Visible = True
                    XrLabelTypeVirement_Titre.Text = Traduire("Type :")
                    affichageHeader(True)
                Else
                    ' Any other operation hides the break band and the headers, and blanks the
                    ' type labels, so they print only around remittance boundaries.
                    DetailSautDePage.Visible = False
                    affichageHeader(False)
                    XrLabelTypeVirement_Value.Text = String.Empty
                    XrLabelTypeVirement_Titre.Text = String.Empty
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' This band follows the last operation of a remittance. It loads the next header row, or hides
    ''' the page break when the final remittance has been reached.
    ''' </summary>
    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint
        ' At or past the last header row, the page break is hidden so no empty page follows the
        ' final remittance.
        If intIndiceEnteteEnTraitement >= dtEnTete.Rows.Count - 1 Then
            XrPageBreak1.Visible = False
        End If
        ' Moves the shared header index forward. This resets the operation index, so the next
        ' DetailOperation print starts at row 0 of the new remittance.
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
            fillGroupHeader()
        End If
    End Sub

End Class
