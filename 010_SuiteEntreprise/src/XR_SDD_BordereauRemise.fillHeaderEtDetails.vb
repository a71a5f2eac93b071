' Prints a bank remittance slip for SEPA direct debits, with one section per remittance. The
' report-level BeforePrint resets the shared cursors, fills the first header and counts the
' remittances. The Detail and DetailOperation BeforePrint handlers then walk the detail rows. Each
' Detail print selects the rows of the next ID_REMISE and sets how many times DetailOperation
' repeats. Each DetailOperation print fills one debit line; after a remittance's last line it
' decrements the remaining count held in Detail.Tag and calls fillHeader to move to the next
' header row, so progress depends on the engine raising these events in band order.
Imports TurboDLL

Partial Public Class XR_SDD_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Runs once before the document is built and prepares everything the band handlers read: the
    ''' title, the shared cursors, the first header, the destination-code visibility and the number
    ''' of Detail repetitions.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, _
                               ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' The B2B title is chosen either by the report's own flag or by the module currently
        ' selected, so either one alone is enough.
        If blnIsB2B OrElse TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de prélèvement SEPA B2B télétransmis")
        Else
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de prélèvement SEPA télétransmis")
        End If

        ' With no header rows there is nothing to print, so the whole document is cancelled before
        ' fillHeader can index dtEnTete.
        If dtEnTete Is Nothing OrElse dtEnTete.Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        ' These fields carry progress between the band handlers. A value of -1 means nothing has
        ' been processed yet, so the first row index 0 passes their "i > ..." tests.
        intParcourir = 0
        ' A second build of the document starts again from the first remittance.
        intIndexEntete = -1
        blnFirstRun = True
        Me.intID_REMISEPrecedent = -1
        intPositionTraitementTable = -1
        intOperationTraiteePrecedement = -1
        tabDataRowEnTraitement = Nothing
        blnSautDePageAffiche = False

        'lblDate
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' intIndexEntete goes from -1 to 0 here, so the first remittance's header is filled before
        ' any band prints.
        fillHeader()

        ' The ini file is read from the application's own directory.
        Dim GFIDevises As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' The destination code is hidden in the Transmission and Parapheur modules. Elsewhere it
        ' is shown only when AfficherCodeDansBordereau reads "TRUE" in any letter case. A missing
        ' key returns "-1", which hides the code.
        If Not (TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule) Then
            If Not (TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleParapheur.ValeurModule) Then
                If Not GFIDevises.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                    lblCodeDestinataire.Visible = False
                    lblDEST_CODE.Visible = False
                Else
                    lblCodeDestinataire.Visible = True
                    lblDEST_CODE.Visible = True
                End If
            Else
                lblCodeDestinataire.Visible = False
                lblDEST_CODE.Visible = False
            End If
        Else
            lblCodeDestinataire.Visible = False
            lblDEST_CODE.Visible = False
        End If

        ' This local shadows the field Me.intID_REMISEPrecedent reset above, so this counting pass
        ' leaves the Detail handler's cursor untouched.
        Dim intID_REMISEPrecedent As Integer = -1
        Dim intIDKeyLevel As Integer = 0
        ' Counts runs of consecutive equal ID_REMISE values, not distinct values. Rows with an
        ' empty ID are skipped without breaking a run. For example, IDs 5,5,7,5 give 3 runs.
        For Each drv As DataRowView In dvDetail
            If Not TurboDLL.General.TransformeCStr(drv("ID_REMISE"), False, True) = "" Then
                If TurboDLL.General.TransformeCInt(drv("ID_REMISE"), 0) <> intID_REMISEPrecedent OrElse intID_REMISEPrecedent = -1 Then
                    intID_REMISEPrecedent = TurboDLL.General.TransformeCInt(drv("ID_REMISE"), 0)
                    intIDKeyLevel += 1
                End If
            End If
        Next

        ' Simplified mode: outside Transmission it follows the global simplified flag, inside
        ' Transmission it applies when the detailed flag is off. Detail_BeforePrint and
        ' DetailOperation_BeforePrint test the same condition and must stay in step with it.
        If (General.gblnEditerBordereauSimplifie AndAlso TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule) OrElse (Not General.gblnEditionDetailleeTrans AndAlso TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule) Then
            GroupHeaderEnTete.Visible = False
            GroupFooter.Visible = False
            For Each ctrl As DevExpress.XtraReports.UI.XRControl In DetailOperation.Controls
                ctrl.Visible = False
            Next

            Me.XrCrossBandBox1.Visible = False
            Me.XrCrossBandBox2.Visible = False
        End If
        ' Detail prints once per counted remittance even without data rows. Detail.Tag keeps the
        ' same count as the number of remittances still to finish, and DetailOperation_BeforePrint
        ' decrements it.
        Detail.RepeatCountOnEmptyDataSource = intIDKeyLevel
        Detail.PrintOnEmptyDataSource = True

        Detail.Tag = intIDKeyLevel

    End Sub

    ''' <summary>
    ''' Advances to the next header row and fills the header labels from it. Calling it past the
    ''' last row changes nothing except the index.
    ''' </summary>
    Public Sub fillHeader()
        intIndexEntete += 1
        If intIndexEntete < dtEnTete.Rows.Count Then
            lblRemettant_Value.Text = dtEnTete.Rows(intIndexEntete).Item("SOC_NOM").ToString
            Dim dtContacts As DataTable
            Dim requeteSelectContat As String = ""
            Dim strNomAndPrenomContact As String = ""
            Dim strTelAndFaxContact As String = ""
            Dim strNumFax As String = ""
            Dim strTel As String = ""
            Dim strResposable As String = ""
            Dim strSiret As String = ""
            Dim strIdContact As String = ""

            ' Looks up the company contact matching this row's issuer number and company name.
            ' Single quotes are doubled so that names containing an apostrophe stay inside the SQL
            ' literal.
            requeteSelectContat = "SELECT * FROM ((SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) LEFT JOIN CONTACT ON SOCIETE.ID_CONTACT = CONTACT.ID_CONTACT) LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE WHERE NO_EMETTEUR.DOS_EMETTEUR='" & dtEnTete.Rows(intIndexEntete).Item("DOS_EMETTEUR").ToString.Replace("'", "''") & "' AND SOCIETE.SOC_NOM = '" & dtEnTete.Rows(intIndexEntete).Item("SOC_NOM").ToString.Replace("'", "''") & "' "
            dtContacts = BaseDeDonnees.RecupererDonneesBase(requeteSelectContat, AccesModules.ListeModule.ModuleSociete.BDD, False, Nothing, -1, Nothing, Nothing)
            ' Only the first matching row is used. When the query returns Nothing or no rows, the
            ' fallback strings stay empty.
            If dtContacts IsNot Nothing Then
                If dtContacts.Rows.Count > 0 Then
                    strNomAndPrenomContact = String.Format("{0} {1}", dtContacts.Rows(0).Item("CTC_NOM").ToString, dtContacts.Rows(0).Item("CTC_PRENOM").ToString)
                    strSiret = dtContacts.Rows(0).Item("SOC_SIRET").ToString
                    strTel = dtContacts.Rows(0).Item("CTC_TEL").ToString
                    strNumFax = dtContacts.Rows(0).Item("CTC_FAX").ToString
                    strResposable = dtContacts.Rows(0).Item("CTC_EMAIL").ToString
                End If
            End If

            ' Contact, phone, fax and SIRET each use the header row's value first, then the
            ' looked-up contact's value. When both are empty, that value's group header band is
            ' hidden.
            If Not dtEnTete.Rows(intIndexEntete).Item("CONTACT").ToString = "" Then
                GroupHeaderContact.Visible = True
                lblContact_Value.Text = dtEnTete.Rows(intIndexEntete).Item("CONTACT").ToString
            Else
                If Not strNomAndPrenomContact = "" Then
                    GroupHeaderContact.Visible = True
                    lblContact_Value.Text = strNomAndPrenomContact
                Else
                    GroupHeaderContact.Visible = False
                End If
            End If

            If Not dtEnTete.Rows(intIndexEntete).Item("CTC_TEL").ToString = "" Then
                GroupHeaderTel.Visible = True
                lblTelContact_Value.Text = dtEnTete.Rows(intIndexEntete).Item("CTC_TEL").ToString
            Else
                If Not strTel = "" Then
                    GroupHeaderTel.Visible = True
                    lblTelContact_Value.Text = strTel
                Else
                    GroupHeaderTel.Visible = False
                End If
            End If

            If Not dtEnTete.Rows(intIndexEntete).Item("CTC_FAX").ToString = "" Then
                GroupHeaderFax.Visible = True
                lblFax_Value.Text = dtEnTete.Rows(intIndexEntete).Item("CTC_FAX").ToString
            Else
                If Not strNumFax = "" Then
                    GroupHeaderFax.Visible = True
                    lblFax_Value.Text = strNumFax
                Else
                    GroupHeaderFax.Visible = False
                End If
            End If

            lblICS_Value.Text = dtEnTete.Rows(intIndexEntete).Item("DOS_EMETTEUR").ToString

            If Not dtEnTete.Rows(intIndexEntete).Item("SOC_SIRET").ToString = "" Then
                GroupHeaderSiret.Visible = True
                lblSiret_Value.Text = dtEnTete.Rows(intIndexEntete).Item("SOC_SIRET").ToString
            Else
                If Not strSiret = "" Then
                    GroupHeaderSiret.Visible = True
                    lblSiret_Value.Text = strSiret
                Else
                    GroupHeaderSiret.Visible = False
                End If
            End If

            'lblUltimate
            If Not dtEnTete.Rows(intIndexEntete).Item("ULTCDT_RS").ToString = "" Then
                ' Both labels are made visible again because the band may have been hidden for an
                ' earlier remittance.
                GroupHeaderUltimate.Visible = True
                lblUltimate.Visible = True
                lblUltimate_Value.Visible = True

                lblUltimate_Value.Text = dtEnTete.Rows(intIndexEntete).Item("ULTCDT_RS").ToString
            Else
                GroupHeaderUltimate.Visible = False
            End If

            ' The bank branch is shown alone, or followed by its fax number in parentheses when
            ' DOS_NUMFAX is set.
            Dim strDomiciliation As String = dtEnTete.Rows(intIndexEntete).Item("DOS_AGENCE").ToString
            If Not dtEnTete.Rows(intIndexEntete).Item("DOS_NUMFAX").ToString = "" Then
                strDomiciliation = strDomiciliation & " (N° Fax : " & dtEnTete.Rows(intIndexEntete).Item("DOS_NUMFAX").ToString & ")"
            End If

            lblDomiciliation_Value.Text = strDomiciliation
            lblBanque_Value.Text = dtEnTete.Rows(intIndexEntete).Item("DOS_BANQUE").ToString

            lblIBANSociete_Value.Text = General.GeneralFormaterIbanBban(dtEnTete.Rows(intIndexEntete).Item("DOS_IBAN").ToString, 0, "")
            lblDeviseDuCompte_Value.Text = dtEnTete.Rows(intIndexEntete).Item("DOS_DEVISE").ToString

            ' Empty reference, date, count and amount are shown as "-" rather than as a blank.
            If Not dtEnTete.Rows(intIndexEntete).Item("REDD_REF_ID").ToString = "" Then
                lblReferenceRemise_Value.Text = dtEnTete.Rows(intIndexEntete).Item("REDD_REF_ID").ToString
            Else
                lblReferenceRemise_Value.Text = "-"
            End If

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndexEntete).Item("REDD_DATE"), False, True) = "" Then
                lblDateDExecution_Value.Text = "-"
            Else
                lblDateDExecution_Value.Text = Format(CDate(TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndexEntete).Item("REDD_DATE"), False, True)), "")
            End If

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndexEntete).Item("REDD_NOMBRE_TOTAL"), False, True) = "" Then
                lblNombreDEuroprelevementsSEPA_Value.Text = "-"
            Else
                lblNombreDEuroprelevementsSEPA_Value.Text = TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndexEntete).Item("REDD_NOMBRE_TOTAL"), False, True)
            End If

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndexEntete).Item("REDD_MONTANT_TOTAL"), False, True) = "" Then
                lblMontantDeLaRemiseEUR_Value.Text = "-"
            Else
                ' The amount gets grouped thousands and two decimals, with separators taken from
                ' the current culture. For example, 1234.5 prints as 1,234.50 EUR in an English
                ' culture. A value that cannot be converted falls back to 0.00.
                lblMontantDeLaRemiseEUR_Value.Text = Format(TurboDLL.General.TransformeCDbl(dtEnTete.Rows(intIndexEntete).Item("REDD_MONTANT_TOTAL"), 0.0), "###,###,###,###,###,##0.00") & " EUR"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs at each Detail repetition, meaning once per remittance. In normal mode it loads that
    ''' remittance's rows for DetailOperation.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' In simplified mode no operations are listed, and each Detail print is a page-broken
        ' header only. The first header was already filled by Me_BeforePrint, so only later runs
        ' advance it.
        If (General.gblnEditerBordereauSimplifie AndAlso TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule) OrElse (Not General.gblnEditionDetailleeTrans AndAlso TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule) Then
            DetailSautDePage.Visible = True
            blnSautDePageAffiche = True
            If Not blnFirstRun Then
                fillHeader()
            End If
            blnFirstRun = False
            Exit Sub
        End If

        ' Finds the first row after the last handled position whose ID_REMISE differs from the
        ' current one. For IDs 5,5,7: the first call takes index 0 (ID 5); the next call skips
        ' indexes 0 and 1 and takes index 2 (ID 7).
        For i As Integer = 0 To dvDetail.Count - 1
            If TurboDLL.General.TransformeCStr(dvDetail(i)("ID_REMISE"), False, True) <> "" AndAlso (TurboDLL.General.TransformeCInt(dvDetail(i)("ID_REMISE"), 0) <> intID_REMISEPrecedent OrElse intID_REMISEPrecedent = -1) Then
                If i > intPositionTraitementTable Then
                    intID_REMISEPrecedent = TurboDLL.General.TransformeCInt(dvDetail(i)("ID_REMISE"), 0)
                    intPositionTraitementTable = i
                    ' All rows of dtDetail with this ID are gathered, wherever they sit. The
                    ' operation cursor is reset so that DetailOperation starts at their first row.
                    tabDataRowEnTraitement = dtDetail.Select("ID_REMISE = " & intID_REMISEPrecedent)
                    intOperationTraiteePrecedement = -1
                    ' DetailOperation repeats once per debit in this remittance.
                    DetailOperation.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills one debit line per repetition. The loop picks the first row after
    ''' intOperationTraiteePrecedement, so successive calls walk the selected rows in order.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        If General.gblnEditerBordereauSimplifie AndAlso TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            Exit Sub
        ElseIf Not General.gblnEditionDetailleeTrans AndAlso TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            Exit Sub
        End If

        Dim i As Integer = 0
        Dim strIBAN As String
        Dim strTypeMandatInformation As String
        For i = 0 To tabDataRowEnTraitement.Length - 1
            If i > intOperationTraiteePrecedement Then
                intOperationTraiteePrecedement = i
                lblDestinataire.Text = TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_RS"), False, True)
                lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DEST_CODE"), False, True)

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("NOM_OPERANT_BIS"), False, True).ToString <> "" Then
                    lblCreancierFinal.Text = "Créancier final : " & vbCrLf & TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("NOM_OPERANT_BIS"), False, True)
                Else
                    lblCreancierFinal.Text = ""
                End If

                ' The debtor IBAN is split into groups of four characters separated by spaces. For
                ' a 27-character IBAN, groups 1 to 24 are taken as blocks of four, then Mid from
                ' position 25 takes the last 3 characters. From 28 characters on, a seventh group
                ' and the remainder from position 29 are appended.
                strIBAN = Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 1, 4)

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 8 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 5, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 5, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 12 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 9, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 9, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 16 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 13, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 13, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 20 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 17, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 17, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 24 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 21, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 21, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length >= 28 Then
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 25, 4) & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 29, tabDataRowEnTraitement(i).Item("DD_IBAN").ToString.Length - 4)
                Else
                    strIBAN = strIBAN & " " & Mid(tabDataRowEnTraitement(i).Item("DD_IBAN"), 25, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_IBAN"), False, True).ToString.Length - 4)
                End If

                lblIBAN.Text = strIBAN
                lblBICDeLaBanque.Text = tabDataRowEnTraitement(i).Item("DD_BQE_BIC").ToString
                lblReference.Text = tabDataRowEnTraitement(i).Item("DD_REF_ID").ToString
                lblMotif.Text = tabDataRowEnTraitement(i).Item("DD_RI").ToString
                lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(tabDataRowEnTraitement(i).Item("DD_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR"

                'lblReferenceMandat_Value
                lblReferenceMandat_Value.Text = tabDataRowEnTraitement(i).Item("DD_MANDAT_REF").ToString

                'lblDateSignature_Value
                If Not IsDBNull(tabDataRowEnTraitement(i).Item("DD_MANDAT_DATE_SIGN")) Then
                    ' The signature date is cast directly to Date, so the column must hold a Date
                    ' value whenever it is not DBNull.
                    lblDateSignature_Value.Text = DirectCast(tabDataRowEnTraitement(i).Item("DD_MANDAT_DATE_SIGN"), Date).ToShortDateString
                Else
                    lblDateSignature_Value.Text = ""
                End If

                'Autre chose sur le mandat
                lblEtat.Text = ""
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(i).Item("DD_ETAT_MANDAT").ToString, False, True) <> "" Then
                    strTypeMandatInformation = tabDataRowEnTraitement(i).Item("DD_ETAT_MANDAT").ToString

                    Select Case strTypeMandatInformation
                        Case "FRST"
                            lblEtat.Text = "FRST *"
                        Case "RCUR"
                            lblEtat.Text = "RCUR *"
                        Case "FNAL"
                            lblEtat.Text = "FNAL *"
                        Case "OOFF"
                            lblEtat.Text = "OOFF *"
                    End Select
                End If
                ' Exiting here leaves i on the row just printed. That is what the test below
                ' relies on to detect the remittance's last row.
                Exit For
            End If
        Next

        ' After a remittance's last debit, the remaining count drops by one. If remittances
        ' remain, the next header is loaded and a page break is shown. For example, with Tag 2 the
        ' first remittance leaves 1 and moves to header row 1; the second leaves 0, so no break
        ' follows.
        If i = tabDataRowEnTraitement.Length - 1 Then
            If IsNumeric(Detail.Tag) Then
                Detail.Tag = CInt(Detail.Tag) - 1
                If CInt(Detail.Tag) > 0 Then
                    ''Pour afficher le Header et remplir les bonnes valeurs associees a la section Header
                    fillHeader()
                    DetailSautDePage.Visible = True
                    blnSautDePageAffiche = True
                Else
                    DetailSautDePage.Visible = False
                    blnSautDePageAffiche = False
                End If
            End If
        End If
    End Sub

End Class
