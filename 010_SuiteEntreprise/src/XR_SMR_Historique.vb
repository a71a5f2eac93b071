' Builds a DevExpress bank remittance slip for SEPAmail payment requests from a DataTable of
' recipient rows and header values passed in as strings. The constructor stores the header values,
' wraps the table in a DataView sorted by the caller's columns, and reads bpeuro.ini to decide
' whether recipient codes are shown. Me_BeforePrint fills the header labels, resets the shared row
' counter and makes the Detail band repeat once per table row. Detail_BeforePrint then reads the
' view row at that counter and advances it, so the report-level event must run before any detail
' row prints.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports TurboDLL.GestionDesFichiersIni



Public Class XR_SMR_Historique
    Private strCategoryPurpose As String = ""
    ''' <summary>
    ''' Sorted view over the caller's table, read by position through intCompteurLigne rather than
    ''' through report data binding; the sort order set in the constructor is the order rows print
    ''' in.
    ''' </summary>
    Private viewDataView As System.Data.DataView = Nothing
    Private strUltimateCreditorRS As String = ""
    Private strUltimateCreditorAD1 As String = ""
    Private strUltimateCreditorAD2 As String = ""
    Private strNom_Soc As String = ""
    Private strSiret As String = ""
    Private strAgence As String = ""
    Private strIbanSoc As String = ""
    Private strQxbanSoc As String = ""
    Private strFax As String = ""
    Private strno_emetteur As String = ""
    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""
    Private strBanque As String = ""
    Private strDeviseCompte As String = ""
    Private strMontantTotal As String = ""
    Private strMediaUtilise As String = ""
    Private strNombreTotal As String = ""
    Private strReferenceRemise As String = ""
    Private strDateRemise As String = ""
    Private strCodeOpe As String = ""

    ''' <summary>
    ''' When True, the body bands are hidden even if General.IsEditionSimplifiee() returns False.
    ''' </summary>
    Private blnForcerEditionSimplifiee As Boolean = False

    ''' <summary>
    ''' Index of the next row of viewDataView to print. It is reset to 0 each time the report is generated, then incremented.
    ''' </summary>
    Private intCompteurLigne As Integer = 0

    ''' <summary>
    ''' Every header value arrives as an already formatted string and is printed as given;
    ''' strTabTriPP and strTabOrdreTriPP are paired column names and sort directions turned into the
    ''' view's Sort expression.
    ''' </summary>
    Public Sub New(ByVal strCategoryPurposePP As String, ByVal dTablePP As DataTable, _
                   ByVal strUltimateCreditorRSPP As String, ByVal strUltimateCreditorAD1PP As String, ByVal strUltimateCreditorAD2PP As String, _
                   ByVal strNom_SocPP As String, ByVal strSiretPP As String, ByVal strAgencePP As String, ByVal strIbanSocPP As String, ByVal strQxbanSocPP As String, ByVal strFaxPP As String, ByVal strno_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, _
                   ByVal strBanquePP As String, ByVal strDeviseComptePP As String, ByVal strMontantTotalPP As String, ByVal strMediaUtilisePP As String, ByVal strNombreTotalPP As String, ByVal strReferenceRemisePP As String, ByVal strDateRemisePP As String, ByVal strCodeOpePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, _
                   Optional ByVal blnForcerEditionSimplifieePP As Boolean = False)
        MyBase.New()

        Try
            'Cet appel est requis par le Concepteur de Report.
            InitializeComponent()

            ' During language administration the constructor stops right after designer
            ' initialisation, so every field keeps its default and viewDataView stays Nothing.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            strCategoryPurpose = strCategoryPurposePP
            strUltimateCreditorRS = strUltimateCreditorRSPP
            strUltimateCreditorAD1 = strUltimateCreditorAD1PP
            strUltimateCreditorAD2 = strUltimateCreditorAD2PP

            strNom_Soc = strNom_SocPP
            strSiret = strSiretPP
            strAgence = strAgencePP
            strIbanSoc = strIbanSocPP
            strQxbanSoc = strQxbanSocPP
            strFax = strFaxPP
            strno_emetteur = strno_emetteurPP
            strContact = strContactPP
            strTelContact = strTelContactPP
            strFaxContact = strFaxContactPP
            strBanque = strBanquePP
            strDeviseCompte = strDeviseComptePP
            strMontantTotal = strMontantTotalPP

            strMediaUtilise = strMediaUtilisePP

            strNombreTotal = strNombreTotalPP
            strReferenceRemise = strReferenceRemisePP
            strDateRemise = strDateRemisePP
            strCodeOpe = strCodeOpePP

            blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP

            viewDataView = New System.Data.DataView(dTablePP)
            Name = "XR_SMR_Historique"

            Dim FichierINI As GestionFichierIni
            ' The ini file is looked for next to the application executable.
            FichierINI = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The value is read with a default of "-1" and upper-cased, so only "true" in any
            ' letter case shows the beneficiary code column; a missing key or any other value
            ' hides both labels.
            Select Case FichierINI.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper
                Case "TRUE"
                    lblCodeBeneficiaire.Visible = True
                    lblDEST_CODE.Visible = True
                Case Else
                    lblCodeBeneficiaire.Visible = False
                    lblDEST_CODE.Visible = False
            End Select

            Try
                ' A failure while building or applying the sort expression is ignored, and the
                ' view keeps the table's own row order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)

            Catch ex As Exception

            End Try

            Text26.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by " dans la
            ' création de " and the class's short name taken from after the last dot of its full
            ' type name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per report generation, before any band prints, and turns the stored constructor
    ''' values into header and footer label texts.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' The title wording depends on the global General.gintMediaUtilise: 1 gives the
        ' "télétransmis" title, and any other value gives "magnétiques".
        If General.gintMediaUtilise = 1 Then
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de") & " " & strCodeOpe & " " & TurboDLL.General.Traduire("télétransmis")
        Else
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de") & " " & strCodeOpe & " " & TurboDLL.General.Traduire("magnétiques")
        End If


        Dim t_strTraduction As String = TurboDLL.General.Traduire("Demande de règlement SEPAmail")
        ' With a category purpose code, the label becomes the translated base text, then " - ",
        ' the code and its translated meaning in brackets, for example "... - {code} ({meaning})".
        If Not TurboDLL.General.IsEmpty(strCategoryPurpose, True) Then
            t_strTraduction = String.Format(TurboDLL.General.Traduire("Demande de règlement SEPAmail") & " - {0} ({1})", strCategoryPurpose, General.TraduireCategoryPurpose(strCategoryPurpose))
        End If
        XrLabelTypeVirement_Value.Text = t_strTraduction

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNomSoc.Text = strNom_Soc

        ' Each optional contact line lives in its own group header band, which is hidden when its
        ' value is empty so no blank row is left.
        If strContact = "" Then
            GroupHeaderContact.Visible = False
        Else
            GroupHeaderContact.Visible = True
        End If
        lblContact.Text = strContact
        If strTelContact = "" Then
            GroupHeaderTelContact.Visible = False
        Else
            GroupHeaderTelContact.Visible = True
        End If
        lblTelContact.Text = strTelContact
        If strFaxContact = "" Then
            GroupHeaderFaxContact.Visible = False
        Else
            GroupHeaderFaxContact.Visible = True
        End If
        lblFaxContact.Text = strFaxContact

        lblSiret.Text = strSiret

        If strUltimateCreditorRS = "" Then
            GroupHeaderUltimate.Visible = False
        Else
            GroupHeaderUltimate.Visible = True
        End If
        lblUltimate.Text = strUltimateCreditorRS

        ' The fax number, when present, is appended in brackets after the branch name on the
        ' domiciliation line.
        Dim strTEMP As String = strAgence
        If strFax <> "" Then
            strTEMP = strTEMP & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & strFax & ")"
        End If
        lblDomiciliation.Text = strTEMP
        lblBanque.Text = strBanque
        lblIbanSoc.Text = strIbanSoc
        lblQxbanSoc.Text = TurboDLL.General.GeneralFormaterQXBAN(strQxbanSoc, "")
        lblDeviseSoc.Text = strDeviseCompte

        ' An empty date or reference prints as "-" instead of leaving the field blank.
        If strDateRemise = "" Then
            lblDateRemise.Text = "-"
        Else
            lblDateRemise.Text = strDateRemise
        End If
        If strReferenceRemise = "" Then
            lblReference.Text = "-"
        Else
            lblReference.Text = strReferenceRemise
        End If
        ' The simplified edition hides the per-recipient bands and the cross-band boxes, leaving
        ' only the header and totals. Nothing here sets these bands back to visible, so their
        ' designer visibility applies otherwise.
        If General.IsEditionSimplifiee() OrElse blnForcerEditionSimplifiee Then
            GroupHeader1.Visible = False
            GroupFooter.Visible = False
            Detail.Visible = False
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
        End If
        lblNombreTotal_Value.Text = strNombreTotal
        lblMontantTotal_Value.Text = strMontantTotal
        ' The counter must be reset here, before the Detail band repeats; otherwise a regenerated
        ' report would start indexing past the last row.
        intCompteurLigne = 0
        ' DevExpress applies RepeatCountOnEmptyDataSource when the report's data source is empty,
        ' so the Detail band prints once per row of the underlying table; the view has no row
        ' filter, so this count matches the view's rows.
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    ''' <summary>
    ''' Fills one printed detail row from the view row at intCompteurLigne and then moves the
    ''' counter forward, so each band repetition consumes exactly one row in sorted order.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        lblCtRs.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_RS"), False, True)
        lblDEST_CODE.Text = viewDataView.Item(intCompteurLigne).Item("DEST_CODE")
        ' The final-recipient line is shown only when NOM_OPERANT_BIS converts to a non-empty
        ' string.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_OPERANT_BIS"), False, True) = "" Then
            lblNomOperantBis.Text = ""
            lblNomOperantBis.Visible = False
        Else
            lblNomOperantBis.Text = TurboDLL.General.Traduire("Destinataire final :") & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("NOM_OPERANT_BIS"), False, True)
            lblNomOperantBis.Visible = True
        End If

        'Récupératon de l'IBAN
        Dim strTmpIban As String = Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 1, 4)
        If strTmpIban Is Nothing OrElse strTmpIban.Length < 4 Then
            strTmpIban = CStr(viewDataView.Item(intCompteurLigne).Item("DRE_QXBAN"))
        Else
            ' Each step appends a full four-character group when the IBAN is long enough,
            ' otherwise whatever remains. For a 27-character IBAN the first six checks take full
            ' groups and the last takes characters 25 to 27, giving six groups of four followed by
            ' one of three.
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 8 Then
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 5, 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 5, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 12 Then
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 9, 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 9, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 16 Then
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 13, 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 13, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 20 Then
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 17, 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 17, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 24 Then
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 21, 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 21, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
            If viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length >= 28 Then
                ' From 28 characters on, group seven is characters 25 to 28, and everything from
                ' character 29 onward is appended as one final group.
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 25, 4) & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 29, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            Else
                strTmpIban = strTmpIban & " " & Mid(CStr(viewDataView.Item(intCompteurLigne).Item("DRE_IBAN")), 25, viewDataView.Item(intCompteurLigne).Item("DRE_IBAN").ToString.Length - 4)
            End If
        End If

        ' A non-empty DRE_QXBAN other than the bare "QX" takes precedence and is printed through
        ' GeneralFormaterQXBAN, discarding the grouped IBAN built above.
        If TurboDLL.General.IsEmpty(viewDataView.Item(intCompteurLigne).Item("DRE_QXBAN"), True) OrElse viewDataView.Item(intCompteurLigne).Item("DRE_QXBAN").ToString = "QX" Then
            lblCtIban.Text = strTmpIban
        Else
            lblCtIban.Text = TurboDLL.General.GeneralFormaterQXBAN(viewDataView.Item(intCompteurLigne).Item("DRE_QXBAN").ToString(), "")
        End If

        ' Both flags together give the combined wording, and either one alone gives its own text;
        ' when neither is set the column shows "-".
        If TurboDLL.General.TransformeCBool(viewDataView.Item(intCompteurLigne).Item("MODIF_MONTANT_ACCEPTEE")) AndAlso TurboDLL.General.TransformeCBool(viewDataView.Item(intCompteurLigne).Item("PAIEMENT_IMMEDIAT")) Then
            lblOptions.Text = TurboDLL.General.Traduire("Montant modifiable et paiement immédiat")
        ElseIf TurboDLL.General.TransformeCBool(viewDataView.Item(intCompteurLigne).Item("MODIF_MONTANT_ACCEPTEE")) Then
            lblOptions.Text = TurboDLL.General.Traduire("Montant modifiable")
        ElseIf TurboDLL.General.TransformeCBool(viewDataView.Item(intCompteurLigne).Item("PAIEMENT_IMMEDIAT")) Then
            lblOptions.Text = TurboDLL.General.Traduire("Paiement immédiat")
        Else
            lblOptions.Text = "-"
        End If

        'Avec pièce jointe
        lblPJ.Text = If(TurboDLL.General.IsEmpty(viewDataView.Item(intCompteurLigne).Item("ID_PIECE_JOINTE"), True), "", TurboDLL.General.Traduire("Avec pièce jointe"))


        ' A null expiry date prints "-"; otherwise the value goes through a string, is parsed back
        ' with CDate and printed as day/month/year.
        If IsDBNull(viewDataView.Item(intCompteurLigne).Item("DRE_EXPIRATION")) Then
            lblDateExpiration.Text = "-"
        Else
            lblDateExpiration.Text = Format(CDate(TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_EXPIRATION"), False, True)), "dd/MM/yyyy")
        End If
        lblCtRefId.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_REF_ID"), False, True)
        lblMotif.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne).Item("DRE_RI"), False, True)
        ' The amount is shown with thousands grouping and two decimals, followed by " EUR "
        ' regardless of the account currency; 1234.5 prints as 1,234.50 EUR under a culture that
        ' uses a comma for grouping and a dot for decimals.
        lblCtMontant.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("DRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "

        ' The increment comes last, so every label above reads the same row.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

End Class
