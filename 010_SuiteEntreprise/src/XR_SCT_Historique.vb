' Prints a DevExpress bank remittance slip for a batch of SEPA transfers: a header built from
' values passed to the constructor, then one detail line per row of a DataTable. The constructor
' stores those values, wraps the table in a DataView sorted by the given columns, shows or hides
' the beneficiary code from an ini setting, and translates the captions. Me_BeforePrint fills the
' header labels, hides blocks whose value is empty, and makes the detail band repeat once per
' table row. Detail_BeforePrint reads the row at intCompteurLigne, formats it and advances the
' counter, so that counter is the state the two handlers share.
Imports TurboDLL
Public Class XR_SCT_Historique
    ''' <summary>
    ''' Category purpose code shown in the transfer-type caption; Me_BeforePrint may cut it to four
    ''' characters in place.
    ''' </summary>
    Dim strCategoryPurpose As String = ""

    ''' <summary>
    ''' Sorted view over the constructor's table; detail lines are read from it by position, not by
    ''' data binding.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strUltimateDebtorRS As String = ""
    Dim strUltimateDebtorAD1 As String = ""
    Dim strUltimateDebtorAD2 As String = ""
    Dim strNom_Soc As String = ""
    Dim strSiret As String = ""
    Dim strAgence As String = ""
    Dim strIbanSoc As String = ""
    Dim strFax As String = ""
    Dim strno_emetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strBanque As String = ""
    Dim strDeviseCompte As String = ""
    Dim strMontantTotal As String = ""
    Dim strMediaUtilise As String = ""
    Dim strNombreTotal As String = ""
    Dim strReferenceRemise As String = ""
    Dim strDateRemise As String = ""
    Dim strCodeOpe As String = ""
    ''' <summary>
    ''' When True, the detail lines are hidden even if General.IsEditionSimplifiee() returns False.
    ''' </summary>
    Dim blnForcerEditionSimplifiee As Boolean = False
    Dim strHighPriority As String = ""
    Dim strIntituleCompte As String = ""
    ''' <summary>
    ''' Position in viewDataView of the next detail line; set to 0 in Me_BeforePrint and raised by
    ''' one after each detail line.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

    Public Sub New(ByVal strCategoryPurposePP As String, ByVal dTablePP As DataTable, ByVal strUltimateDebtorRSPP As String, ByVal strUltimateDebtorAD1PP As String, ByVal strUltimateDebtorAD2PP As String, ByVal strNom_SocPP As String, ByVal strSiretPP As String, ByVal strAgencePP As String, ByVal strIbanSocPP As String, ByVal strFaxPP As String, ByVal strno_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, ByVal strBanquePP As String, ByVal strDeviseComptePP As String, ByVal strMontantTotalPP As String, ByVal strMediaUtilisePP As String, ByVal strNombreTotalPP As String, ByVal strReferenceRemisePP As String, ByVal strDateRemisePP As String, ByVal strCodeOpePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, Optional ByVal blnForcerEditionSimplifieePP As Boolean = False, Optional ByVal strHighPriorityPP As String = "", Optional ByVal strIntituleComptePP As String = "")

        Try

            '**//Appel de la méthode pour initialiser les composants 
            InitializeComponent()

            ' In language administration mode the constructor stops right after
            ' InitializeComponent, leaving every field at its default and viewDataView as Nothing.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            '**//Passage des paramêtres à la class en vue de l'exploitation
            strCategoryPurpose = strCategoryPurposePP

            strIntituleCompte = strIntituleComptePP

            strUltimateDebtorRS = strUltimateDebtorRSPP
            strUltimateDebtorAD1 = strUltimateDebtorAD1PP
            strUltimateDebtorAD2 = strUltimateDebtorAD2PP
            strNom_Soc = strNom_SocPP
            strSiret = strSiretPP
            strAgence = strAgencePP
            strIbanSoc = strIbanSocPP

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
            strHighPriority = strHighPriorityPP

            '**//Affectation de la DataTable passé en paramètre dans la DataView
            viewDataView = New DataView(dTablePP)

            '**//Affectation du Nom de la class
            Me.Name = "XR_SCT_Historique"

            '========================= Affichage AfficherCodeDansBordereau ==============

            Dim GestionFichierIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' Only the text "true", in any case, shows the code column; any other value, including
            ' the "-1" passed as the third argument, hides both the caption and the value label.
            If GestionFichierIni.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeBeneficiaire.Visible = True
                lblBENEF_CODE.Visible = True

            Else
                lblCodeBeneficiaire.Visible = False
                lblBENEF_CODE.Visible = False
            End If

            '**//On fait le tri du Datatable par rapport aux paramétres passés
            Try
                ' strFunctionOrdre builds the sort expression from the column names and their
                ' matching sort orders; any exception is swallowed, so the view keeps the table's
                ' own row order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
            End Try

            '=================== Nom Produit ===============================
            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            '******************* TRADUCTION **********************************
            TurboDLL.General.GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XRControl))

        Catch ex As Exception
            ' Drops the last character of the message and appends the text after the last dot of
            ' Me.ToString(), e.g. "Column missing." becomes "Column missing dans la création de
            ' XR_SCT_Historique".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Dim strVirementSepa As String
        '========== Titre du bordereau Vir en Euro/Vir international ================
        If General.gintMediaUtilise = 1 Then
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de") & " " & strCodeOpe & " " & TurboDLL.General.Traduire("télétransmis")
        Else
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de") & " " & strCodeOpe & " " & TurboDLL.General.Traduire("magnétiques")
        End If

        '*********************************** Affichage du type de Virement *********************************************************
        strVirementSepa = TurboDLL.General.Traduire("Virement SEPA")

        ' With no category purpose the caption stays "Virement SEPA"; the translated purpose is
        ' looked up before any truncation, so it uses the full code.
        If Not TurboDLL.General.IsEmpty(strCategoryPurpose, True) Then
            Dim strCategoryPurposeTraduit As String = General.TraduireCategoryPurpose(strCategoryPurpose)
            Dim strTpLibelle As String = TurboDLL.General.Traduire("Virement SEPA")
            ' Codes longer than four characters, and "INST", switch the caption to instant
            ' transfer; e.g. "ABCDEFG" becomes "Virement Instantané - ABCD (…)", while "INST"
            ' gives just "Virement Instantané".
            If strCategoryPurpose.Length > 4 OrElse strCategoryPurpose = "" OrElse strCategoryPurpose = "INST" Then
                strTpLibelle = TurboDLL.General.Traduire("Virement Instantané")
            End If
            If strCategoryPurpose.Length > 4 Then
                strCategoryPurpose = strCategoryPurpose.ToString().Substring(0, 4)
            End If
            If strCategoryPurpose = "INST" OrElse strCategoryPurpose = "" Then
                strVirementSepa = String.Format(TurboDLL.General.Traduire(strTpLibelle))
            Else
                ' A four-character code such as "SALA" gives "Virement SEPA - SALA (translated
                ' purpose)".
                strVirementSepa = String.Format(TurboDLL.General.Traduire(strTpLibelle) & " - {0} ({1})", strCategoryPurpose, strCategoryPurposeTraduit)
            End If
        End If
        XrLabelTypeVirement_Value.Text = strVirementSepa


        ' Print time, not the remittance date, which comes from strDateRemise below.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblNomSoc.Text = strNom_Soc

        ' Each contact, phone and fax group header prints only when its value is non-empty, so no
        ' caption is left without a value.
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
        ' The ultimate debtor block is shown only when its company name is set; the two address
        ' fields are not used here.
        If strUltimateDebtorRS = "" Then
            GroupHeaderUltimate.Visible = False
        Else
            GroupHeaderUltimate.Visible = True
        End If
        lblUltimate.Text = strUltimateDebtorRS

        ' Bank domiciliation text: the agency, followed by the fax when set, e.g. agency "Paris"
        ' with fax "0102" gives "Paris (N° Fax : 0102)".
        Dim strRemettantComplet As String = strAgence

        If strFax <> "" Then
            strRemettantComplet = strRemettantComplet & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & strFax & ")"
        End If

        lblDomiciliation.Text = strRemettantComplet
        lblBanque.Text = strBanque

        lblIbanSoc.Text = strIbanSoc
        ' The account title, when present, is shown in brackets after the company IBAN.
        If Not TurboDLL.General.IsEmpty(strIntituleCompte, True) Then
            lblIbanSoc.Text = strIbanSoc & " (" & strIntituleCompte & ")"
        End If

        lblDeviseSoc.Text = strDeviseCompte

        ' A dash is printed so an empty date or reference never leaves a blank cell.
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

        ' The simplified edition hides the column headers, detail lines, footer and cross-band
        ' boxes, so only the header and the totals below remain.
        If General.IsEditionSimplifiee() OrElse blnForcerEditionSimplifiee Then
            GroupHeader1.Visible = False
            GroupFooter.Visible = False
            Detail.Visible = False
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
        End If

        lblNombreTotal_Value.Text = strNombreTotal
        lblMontantTotal_Value.Text = strMontantTotal

        ' The priority label is shown only when the value is non-empty and converts to True.
        If Not TurboDLL.General.IsEmpty(strHighPriority, True) AndAlso TurboDLL.General.TransformeCBool(strHighPriority) = True Then

            lblHighPriority.Visible = True

        End If

        ' Resets the row counter before the detail band starts; the band is printed once per table
        ' row, each pass reading its data through intCompteurLigne.
        intCompteurLigne = 0
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True


    End Sub

    ''' <summary>
    ''' Fills one detail line from row intCompteurLigne of the sorted view; it relies on
    ''' Me_BeforePrint having reset the counter and must run exactly once per line for rows to stay
    ''' in step.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        lblCtRs.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_RS"), False, True) '**//Titulaire du compte
        ' BENEF_CODE is converted like the other text columns, so a DBNull value gives an empty
        ' text.
        lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("BENEF_CODE"), False, True)

        ' The final beneficiary line is hidden when NOM_OPERANT_BIS is empty; otherwise it is
        ' prefixed with the translated caption.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("NOM_OPERANT_BIS"), False, True) = "" Then
            lblNomOperantBis.Text = ""
            lblNomOperantBis.Visible = False
        Else
            lblNomOperantBis.Text = TurboDLL.General.Traduire("Bénéficiaire final :") & " " & TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("NOM_OPERANT_BIS"), False, True)
            lblNomOperantBis.Visible = True
        End If
        ' Splits the IBAN into groups of four separated by spaces, e.g.
        ' "FR7612345678901234567890123" (27 characters) gives "FR76 1234 5678 9012 3456 7890 123";
        ' shorter values end in extra spaces, because each later step still appends a space before
        ' an empty Mid result.
        Dim strIBan As String = Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 1, 4)

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 8 Then
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 5, 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 5)
        End If

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 12 Then
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 9, 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 9)
        End If

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 16 Then
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 13, 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 13)
        End If

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 20 Then
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 17, 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 17)
        End If

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 24 Then
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 21, 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 21)
        End If

        If viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length >= 28 Then
            ' From 28 characters on, positions 25 to 28 form a group and everything from position
            ' 29 is appended as one last group; the length argument is larger than what remains,
            ' and Mid just returns the rest.
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 25, 4) & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 29, viewDataView.Item(intCompteurLigne)("CT_IBAN").ToString.Length - 4)
        Else
            strIBan = strIBan & " " & Mid(viewDataView.Item(intCompteurLigne)("CT_IBAN"), 25)
        End If


        lblCtIban.Text = strIBan

        lblCtBqeBic.Text = viewDataView.Item(intCompteurLigne)("CT_BQE_BIC")  '**//BIC de la banque du créditeur

        ' An empty economic code is shown as a dash.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_ECO"), False, True) = "" Then
            lblCtEco.Text = "-"
        Else
            lblCtEco.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_ECO"), False, True)  '**//Code eco opération bancaire
        End If

        lblCtRefId.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_REF_ID"), False, True)  '**//Reférence à l'opération bancaire
        lblCtRi.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigne)("CT_RI"), False, True)  '**//Motif de l'opération bancaire
        ' The amount gets digit grouping and two decimals from the current culture, and " EUR " is
        ' always appended whatever strDeviseCompte holds; under French culture 1234.5 prints as "1
        ' 234,50 EUR ".
        lblCtMontant.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCompteurLigne)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "  '**//Montant de l'opération bancaire

        ' Advances to the next view row for the next detail line.
        intCompteurLigne = intCompteurLigne + 1

    End Sub

End Class
