' Lays out a bank remittance slip for LCR bills, one block per remittance header row, with its
' listed bills and, when flagged, a legal assignment deed. The constructor fills in missing
' contact details; each print run begins in Me_BeforePrint, which resets the cursors and loads the
' first header through fillGroupHeader. After that, band BeforePrint handlers move through the
' data. DetailListe moves one bill at a time through the current remittance's rows and loads the
' next header when the last bill is reached. In simplified edition, Detail loads one header per
' pass instead. The handlers share header and bill indices and use band visibility flags to switch
' the title, header and deed blocks on and off.
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports System.Collections.Generic
Imports System.ComponentModel.Design
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data
Imports DevExpress.XtraPrinting

Partial Public Class XR_PORT_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Index of the header row currently shown in dtEnTete, or -1 before the first one is loaded;
    ''' fillGroupHeader is the main place that advances it.
    ''' </summary>
    Private intIndiceEnteteEnTraitement As Int32 = -1
    ''' <summary>
    ''' Index into tabDetailsEnTraitement of the bill last printed; it is set back to -1 each time a
    ''' new header is loaded.
    ''' </summary>
    Private intIndiceOperationEnTraitement As Int32 = -1
    Private blnFirstRun As Boolean = True
    ''' <summary>
    ''' In simplified edition, tells Detail_BeforePrint that the first header was already loaded by
    ''' Me_BeforePrint, so the first Detail pass must not advance again.
    ''' </summary>
    Private blnFirst As Boolean = True
    Private intCompteurLigne As Int32 = 0
    ''' <summary>
    ''' Read by DetailCreance_BeforePrint when it builds the sheet count in the legal formula.
    ''' </summary>
    Private intNombrePage As Int32 = 0

    ''' <summary>
    ''' Takes the "EnTete" and "Detail" tables from the dataset. The sort parameters are not read
    ''' here.
    ''' </summary>
    Public Sub New(ByVal dsImpressionPP As DataSet, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        Try
            Me.InitializeComponent()
            ' When language administration is running, only the designer layout is built, and both
            ' data tables stay unassigned.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            Dim drTemp As DataRow
            dtEnTete = dsImpressionPP.Tables("EnTete")
            If Not dtEnTete Is Nothing Then
                ' For each header row, blank CONTACT, CTC_TEL and CTC_FAX values are filled from
                ' the main contact of the company with the same SOC_NOM. Single quotes in the name
                ' are doubled so the name stays a valid SQL literal.
                For Each dr As DataRow In dtEnTete.Rows
                    ' Récupération du contact principal
                    drTemp = RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & Replace(TransformeCStr(dr.Item("SOC_NOM")), "'", "''") & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD)
                    ' If no company or contact matches the query, the row keeps its blank values,
                    ' and later the matching header bands are hidden.
                    If drTemp IsNot Nothing Then
                        If Trim(TransformeCStr(dr.Item("CONTACT"))) = "" Then
                            dr.Item("CONTACT") = TransformeCStr(drTemp.Item("CTC_NOM")) & " " & TransformeCStr(drTemp.Item("CTC_PRENOM"))
                        End If
                        If Trim(TransformeCStr(dr.Item("CTC_TEL"))) = "" Then
                            dr.Item("CTC_TEL") = TransformeCStr(drTemp.Item("CTC_TEL"))
                        End If
                        If Trim(TransformeCStr(dr.Item("CTC_FAX"))) = "" Then
                            dr.Item("CTC_FAX") = TransformeCStr(drTemp.Item("CTC_FAX"))
                        End If
                    End If
                Next
            End If
            dtDetail = dsImpressionPP.Tables("Detail")

            Me.Name = "XR_PORT_BordereauRemise"
            Me.Text26.Text = gstrNomProduit

            ' Traduction du rapport
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the final character of the original message removed, followed by the
            ' short class name, which is the text after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' Runs at the start of every document build, so all cursors go back to the first header.
    ''' Regenerating the preview then starts from remittance 0 again.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy")
        intIndiceEnteteEnTraitement = -1
        intIndiceOperationEnTraitement = -1
        blnFirst = True
        ' The deed prints this value as the last sheet number ("numbered 1 to N"). The report's
        ' BeforePrint fires once per build, so it is 1.
        intNombrePage = 1
        tabDetailsEnTraitement = Nothing

        ' Simplified edition prints only headers and deeds: the list bands are hidden and the
        ' page-break band is enabled between remittances.
        If General.IsEditionSimplifiee Then
            Me.GroupHeaderEntetes.Visible = False
            Me.DetailListe.Visible = False
            Me.DetailCreance.Visible = False
            Me.GroupFooter.Visible = False
            Me.DetailSautDePage.Visible = True
            ' Detail has no data source of its own, so it repeats once per header row. With 3
            ' headers, Detail_BeforePrint runs 3 times.
            Me.Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count
            Me.Detail.PrintOnEmptyDataSource = True
        Else
            ' In detailed edition Detail repeats once per bill, counted over all remittances
            ' together.
            Me.Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
            Me.Detail.PrintOnEmptyDataSource = True
        End If
        ' Moves the header index from -1 to 0 and loads the first remittance before any band
        ' prints.
        Me.fillGroupHeader()
    End Sub

    ''' <summary>
    ''' Moves to the next header row and copies its fields into the title and header labels. It also
    ''' selects that remittance's bills from dtDetail by ID_REMISE and resets the bill index. Past
    ''' the last row it changes nothing, so the labels keep the previous remittance's values.
    ''' </summary>
    Private Sub fillGroupHeader()
        ' En tete de l'etat
        intIndiceEnteteEnTraitement = intIndiceEnteteEnTraitement + 1
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then
            ' Titre + en tete
            If gintMediaUtilise = 1 Then
                ' The title depends only on whether gintMediaUtilise equals 1.
                lblTitre.Text = Traduire("Bordereau de remise en banque de LCR télétransmis")
            Else
                lblTitre.Text = Traduire("Bordereau de remise en banque de LCR magnétiques")
            End If
            lblNomSoc.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("SOC_NOM").ToString
            ' A header band is hidden when its value is empty, which avoids printing a bare
            ' "Contact : " caption. The same rule applies to the telephone and fax bands.
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CONTACT").ToString = "" Then
                Me.GroupHeaderContact.Visible = False
            Else
                Me.GroupHeaderContact.Visible = True
            End If
            lblContact.Text = "Contact : " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CONTACT").ToString
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_TEL").ToString = "" Then
                Me.GroupHeaderTelContact.Visible = False
            Else
                Me.GroupHeaderTelContact.Visible = True
            End If
            lblTelContact.Text = "Tél : " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_TEL").ToString
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_FAX").ToString = "" Then
                Me.GroupHeaderFax.Visible = False
            Else
                Me.GroupHeaderFax.Visible = True
            End If
            lblFaxContact.Text = "Fax : " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_FAX").ToString
            ' The agency line adds the fax number in parentheses only when DOS_NUMFAX is not
            ' empty.
            Dim strTmpLbl As String = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_AGENCE").ToString
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_NUMFAX").ToString <> "" Then
                strTmpLbl = strTmpLbl & " (N° Fax : " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_NUMFAX").ToString & ")"
            End If
            lblAgence.Text = strTmpLbl
            lblRib.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("RIB").ToString
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_EMETTEUR").ToString = "" Then
                lblNo_emetteur.Text = "-"
            Else
                lblNo_emetteur.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_EMETTEUR").ToString
            End If
            ' An unset date shows "-" rather than the default date value. The same rule is applied
            ' to the value date below.
            If IsNothing(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATE")) OrElse (CType(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATE"), Date) = Nothing) Then
                lblDateRemise.Text = "-"
            Else
                lblDateRemise.Text = Format(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATE"), "dd/MM/yyyy")
            End If

            If IsNothing(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATEVAL")) OrElse (CType(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATEVAL"), Date) = Nothing) Then
                lblDateValeur.Text = "-"
            Else
                lblDateValeur.Text = Format(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_DATEVAL"), "dd/MM/yyyy")
            End If

            lblTypeRemise.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("TYR_CODE").ToString
            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_REFERENCE").ToString = "" Then
                lblReferenceRemise.Text = "-"
            Else
                lblReferenceRemise.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("REE_REFERENCE").ToString
            End If
            lblNombreTotal.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("NB_EFFETS").ToString
            lblMontantTotal.Text = FormaterMontant(dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("EFF_MONTANT").ToString, 2) & " EUR "

            ' Filtrage des details
            tabDetailsEnTraitement = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("ID_REMISE").ToString)

            ' Affichage des details (uniquement si edition detaillee)
            If General.IsEditionSimplifiee Then
                ' In simplified edition the bill list report stays hidden for every remittance.
                Me.DetailReport.Visible = False
            Else
                Me.DetailReport.Visible = True
            End If

            ' on rénitialise l'index des détail en traitement
            intIndiceOperationEnTraitement = -1
        End If
    End Sub

    ''' <summary>
    ''' Each call prints the next bill of the current remittance. When it prints the last bill, it
    ''' also decides whether a page break and an assignment deed follow, and which header bands are
    ''' visible.
    ''' </summary>
    Private Sub DetailListe_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint
        If Not tabDetailsEnTraitement Is Nothing Then
            If tabDetailsEnTraitement.Length > 0 Then
                ' Detail de l'operation
                intIndiceOperationEnTraitement = intIndiceOperationEnTraitement + 1
                ' Once the index passes the last bill, later calls change nothing until
                ' fillGroupHeader resets it.
                If intIndiceOperationEnTraitement < tabDetailsEnTraitement.Length Then
                    ' GroupFooter visibility doubles as a marker that a bill list is in progress;
                    ' PageHeader_BeforePrint reads it.
                    Me.GroupFooter.Visible = True

                    lblEFF_RS1.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_RS"))
                    lblEFF_AD1.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_AD1"))
                    lblEFF_AD2.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_AD2"))
                    lblEFF_CP_EFF_VILLE.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CP")) & " " & TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_VILLE"))
                    lblEFF_AGENCE.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_AGENCE"))
                    ' The RIB is formatted from bank code, branch code, account number and key
                    ' joined in that order.
                    lblRIB_Value.Text = SuiteEntreprise.General.GeneralFormaterRIB(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CB").ToString & tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CG").ToString & tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_COMPTE").ToString & tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CLERIB").ToString)
                    ' The amount pattern always shows two decimals and a leading zero, so 0.5
                    ' prints as 0.50 followed by " EUR ".
                    lblEFF_MONTANT1.Text = Format(TransformeCDbl(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_MONTANT")), "###,###,###,###,###,##0.00") & " EUR "
                    ' An unset due date is printed as a sight bill instead of a date.
                    If CType(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_ECHEANCE"), Date) = Nothing Then
                        lblEFF_ECHEANCE1.Text = Traduire("Effet à vue")
                    Else
                        lblEFF_ECHEANCE1.Text = Format(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_ECHEANCE"), "dd/MM/yyyy")
                    End If
                    lblEFF_SIREN.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_SIREN"))
                    lblEFF_ACCEPT1.Text = TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_ACCEPT"))
                    lblEFF_CREATION.Text = Traduire("Création :") & " "
                    If CType(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CREATION"), Date) = Nothing Then
                        lblEFF_CREATION.Text = lblEFF_CREATION.Text & "-"
                    Else
                        lblEFF_CREATION.Text = lblEFF_CREATION.Text & Format(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_CREATION"), "dd/MM/yyyy")
                    End If
                    lblEFF_REFTIRE.Text = Traduire("Ref Tiré :") & " " & TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_REFTIRE"))
                    lblEFF_REFTIREUR.Text = Traduire("Ref Tireur :") & " " & TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement).Item("EFF_REFTIREUR"))

                    ' Gestion saut de page
                    If intIndiceOperationEnTraitement >= tabDetailsEnTraitement.Length - 1 Then
                        ' Saut de page
                        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
                            ' More remittances follow, so a page break is shown and the next
                            ' header is loaded. That load advances the header index, and the deed
                            ' then reads the row just before it.
                            Me.DetailSautDePage.Visible = True
                            Me.fillGroupHeader()
                            ' DOS_ACC is read from the remise just listed, the row before the
                            ' one fillGroupHeader has just made current.
                            If dtEnTete.Rows(intIndiceEnteteEnTraitement - 1).Item("DOS_ACC").ToString = "1" Then
                                affichageTitle(False)
                                affichageHeader(False)
                                Me.DetailCreance.Visible = True
                            Else
                                affichageTitle(True)
                                affichageHeader(True)
                                Me.DetailCreance.Visible = False
                            End If
                        Else
                            ' For the last remittance there is no next header to load. If the deed
                            ' is required, the index is advanced by hand so that
                            ' DetailCreance_BeforePrint, which reads index minus one, still gets
                            ' this remittance. Example: with 3 headers, index 2 becomes 3 and the
                            ' deed reads row 2.
                            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("DOS_ACC").ToString = "1" Then
                                affichageTitle(False)
                                affichageHeader(False)
                                ' After this increment, fillGroupHeader and the checks against the
                                ' row count treat every header as consumed.
                                intIndiceEnteteEnTraitement = intIndiceEnteteEnTraitement + 1
                                Me.DetailSautDePage.Visible = True
                                Me.DetailCreance.Visible = True
                                ' on reactive l'affichage de la lecture de la prochaine entête (creance)
                            Else
                                ' Last remittance without a deed: no page break, so no blank page
                                ' ends the report.
                                Me.DetailSautDePage.Visible = False
                                Me.DetailCreance.Visible = False
                            End If
                        End If
                    Else
                        ' Only the first bill of a remittance repeats the header bands. Example:
                        ' with 3 bills, index 0 shows them, index 1 hides them, and index 2 takes
                        ' the end-of-remittance branch above.
                        If intIndiceOperationEnTraitement = 0 Then
                            affichageHeader(True)
                            ' affichageHeader(True) makes every header band visible, so bands
                            ' whose values are empty are hidden again here.
                            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CONTACT").ToString = "" Then Me.GroupHeaderContact.Visible = False
                            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_TEL").ToString = "" Then Me.GroupHeaderTelContact.Visible = False
                            If dtEnTete.Rows(intIndiceEnteteEnTraitement).Item("CTC_FAX").ToString = "" Then Me.GroupHeaderFax.Visible = False
                        Else
                            affichageHeader(False)
                        End If
                        ' The title and column headings stay visible for every bill that is not
                        ' the last one.
                        affichageTitle(True)
                        Me.DetailSautDePage.Visible = False
                        Me.DetailCreance.Visible = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the title band and the column heading band together.
    ''' </summary>
    Private Sub affichageTitle(ByVal blnAfficher As Boolean)
        Me.GroupHeaderEntetes.Visible = blnAfficher
        Me.GroupHeaderTitre.Visible = blnAfficher
    End Sub

    ''' <summary>
    ''' Shows or hides all the remitter, contact, telephone, fax and domiciliation bands at once.
    ''' </summary>
    Private Sub affichageHeader(ByVal blnAfficher As Boolean)
        Me.GroupHeaderRemettant.Visible = blnAfficher
        Me.GroupHeaderContact.Visible = blnAfficher
        Me.GroupHeaderDomiciliation.Visible = blnAfficher
        Me.GroupHeaderFax.Visible = blnAfficher
        Me.GroupHeaderTelContact.Visible = blnAfficher
        Me.GroupHeaderDomiciliation.Visible = blnAfficher
    End Sub

    ''' <summary>
    ''' Fills the assignment deed from the header row of the remittance it closes.
    ''' </summary>
    Private Sub DetailCreance_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailCreance.BeforePrint
        ' In simplified edition the header being printed is still the current one. In detailed
        ' edition the index has already moved one row ahead, so one is subtracted.
        Dim indiceEnteteTravail As Integer = CInt(IIf(General.IsEditionSimplifiee, intIndiceEnteteEnTraitement, intIndiceEnteteEnTraitement - 1))
        ' Guards against an index that has moved past the last header row.
        If indiceEnteteTravail < dtEnTete.Rows.Count Then
            Me.lblDos_Banque.Text = dtEnTete.Rows(indiceEnteteTravail).Item("DOS_BANQUE").ToString
            Me.lblDos_Siege.Text = Traduire("Société dont le siège social est à") & " " & dtEnTete.Rows(indiceEnteteTravail).Item("DOS_SIEGE").ToString
            Me.lblAgenceActeCession.Text = Traduire("Domiciliée en son agence de") & " " & dtEnTete.Rows(indiceEnteteTravail).Item("DOS_AGENCE").ToString
            Me.lblNom_Soc.Text = Traduire("Raison sociale :") & " " & dtEnTete.Rows(indiceEnteteTravail).Item("SOC_NOM").ToString

            Me.lblAdresse.Text = dtEnTete.Rows(indiceEnteteTravail).Item("SOC_AD1").ToString & vbCrLf
            If Trim(dtEnTete.Rows(indiceEnteteTravail).Item("SOC_AD2").ToString) <> "" Then
                Me.lblAdresse.Text = Me.lblAdresse.Text & dtEnTete.Rows(indiceEnteteTravail).Item("SOC_AD2").ToString & vbCrLf
            End If
            Me.lblAdresse.Text = Me.lblAdresse.Text & dtEnTete.Rows(indiceEnteteTravail).Item("SOC_CP").ToString & " " & dtEnTete.Rows(indiceEnteteTravail).Item("SOC_VILLE").ToString

            Me.lblRibCessionCreance.Text = Traduire("Numéro de compte à créditer :") & " " & dtEnTete.Rows(indiceEnteteTravail).Item("RIB").ToString
            Me.lblFormuleLegale.Text = Traduire("Le présent bordereau est stipulé à ordre, il constate la cession par le client à la banque, en conformité des dispositions des articles L313.23 à L313.34 du code monétaire et financier (anciennement loi 81 du 2 janvier 1981), et de la convention intervenue entre les parties le") & " "
            ' A missing or default convention date leaves a blank date placeholder, so the slip
            ' can be completed by hand.
            If Not IsDBNull(dtEnTete.Rows(indiceEnteteTravail).Item("DATE_CONVENTION")) AndAlso CType(dtEnTete.Rows(indiceEnteteTravail).Item("DATE_CONVENTION"), Date) <> Nothing Then
                Me.lblFormuleLegale.Text = Me.lblFormuleLegale.Text & Format(dtEnTete.Rows(indiceEnteteTravail).Item("DATE_CONVENTION"), "dd/MM/yyyy")
            Else
                Me.lblFormuleLegale.Text = Me.lblFormuleLegale.Text & "__/__/____"
            End If
            ' The sheet count in the legal wording comes from intNombrePage.
            Me.lblFormuleLegale.Text = Me.lblFormuleLegale.Text & Traduire(", des créances énumérées sur le (ou les) feuillet(s) ci-joints numéroté(s) de 1 à") & " " & intNombrePage & "."
            Me.lblTypeRemiseActeCession.Text = Traduire("Type de remise :") & " " & dtEnTete.Rows(indiceEnteteTravail).Item("TYR_CODE").ToString
            Me.lblNombreTotalActeCession.Text = dtEnTete.Rows(indiceEnteteTravail).Item("NB_EFFETS").ToString
            Me.lblMontantTotalActeCession.Text = Format(TransformeCDbl(dtEnTete.Rows(indiceEnteteTravail).Item("EFF_MONTANT").ToString), "###,###,###,###,###,##0.00")
            ' Hiding GroupFooter tells PageHeader_BeforePrint to bring back the title and header
            ' bands on the next page.
            Me.GroupFooter.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Restores the title and header bands at the top of a page unless a bill list is in progress.
    ''' Those bands may have been hidden for a deed page.
    ''' </summary>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        ' GroupFooter is hidden in two cases: in simplified edition from the start, and after a
        ' deed in either mode.
        If Not Me.GroupFooter.Visible Then
            affichageHeader(True)
            affichageTitle(True)
        End If
    End Sub

    ''' <summary>
    ''' Only used in simplified edition, where each repetition of Detail stands for one remittance
    ''' header.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        If General.IsEditionSimplifiee Then
            ' The first pass keeps the header loaded by Me_BeforePrint; each later pass loads the
            ' next one. With 3 headers the passes show rows 0, 1 and 2.
            If Not blnFirst Then fillGroupHeader()
            blnFirst = False

            ' Once the last header is reached, the page break is hidden so the report does not end
            ' on an empty page.
            If intIndiceEnteteEnTraitement >= dtEnTete.Rows.Count - 1 Then
                Me.DetailSautDePage.Visible = False
            End If
        End If
    End Sub

End Class
