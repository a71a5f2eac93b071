' Prints bank-transfer remittance slips with DevExpress XtraReports, in one of two modes chosen by
' the constructor. The first constructor takes a single remittance: its transfer rows as a
' DataTable, sorted through a DataView, and its header values as strings. The second takes a
' DataSet with "EnTete" and "Detail" tables and prints one slip per header row, each followed by
' the detail rows whose ID_REMISE matches. All handlers share the class fields: Detail_BeforePrint
' advances the row counters, Detail1_BeforePrint fills the transfer labels from the current row,
' and DetailSautDePage_BeforePrint moves to the next header row and reloads the header fields that
' the label handlers print.
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Public Class XR_VIR_Historique
    ''' <summary>
    ''' Row source in single-remittance mode only, read by position through intCompteurLigne.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    ''' <summary>
    ''' Detail rows of the header row at intNumeroLigneEntete, used only when blnSourceBoiteEnvoi is
    ''' True and replaced at each page-break band.
    ''' </summary>
    Private drCurrentRows() As DataRow
    Private dtEnTete As DataTable = Nothing
    Private dtDetail As DataTable = Nothing
    ''' <summary>
    ''' Index of the current row in dtEnTete; it starts at the first header and is advanced by
    ''' DetailSautDePage_BeforePrint.
    ''' </summary>
    Private intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' Index into drCurrentRows; -1 means no row of the current remittance has printed yet, so the
    ''' first increment gives 0.
    ''' </summary>
    Private intNumeroLigneCurrentRow As Integer = -1
    ''' <summary>
    ''' Set only by the DataSet constructor; it selects multi-remittance behaviour in every handler.
    ''' </summary>
    Private blnSourceBoiteEnvoi As Boolean = False
    Private strNom_Soc As String = ""
    Private strAgence As String = ""
    Private strRib As String = ""
    Private strNo_emetteur As String = ""
    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""
    ''' <summary>
    ''' Passed to CBool in two handlers, so it must hold text CBool accepts, such as True or False.
    ''' </summary>
    Private strBordereauSimplifie As String = ""
    Private strMontantTotal As String = ""
    Private strNombreTotal As String = ""
    Private strTypeRemise As String = ""
    Private strReferenceRemise As String = ""
    Private strMediaUtilise As String = ""
    Private strDateRemise As String = ""
    ''' <summary>
    ''' Counts detail rows over the whole report and is never reset; in single-remittance mode its
    ''' value minus one is the DataView position, so the first row reads item 0.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Dim objIniFile As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' The beneficiary code columns appear only outside the Transmission and Parapheur modules
        ' and when bpeuro.ini, in the application folder, has GENERAL/AfficherCodeDansBordereau
        ' equal to TRUE in any case; the default "-1" hides them.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule OrElse TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule OrElse objIniFile.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper <> "TRUE" Then
            lblCodeBeneficiaire.Visible = False
            lblBENEF_CODE.Visible = False
        Else
            lblCodeBeneficiaire.Visible = True
            lblBENEF_CODE.Visible = True
        End If

        ' Each contact band is hidden when its text is empty, so no "Contact :" label prints with
        ' nothing after it.
        If strContact = "" Then
            GroupHeaderContact.Visible = False
        Else
            GroupHeaderContact.Visible = True
        End If

        If strTelContact = "" Then
            GroupHeaderTelContact.Visible = False
        Else
            GroupHeaderTelContact.Visible = True
        End If

        If strFaxContact = "" Then
            GroupHeaderFaxContact.Visible = False
        Else
            GroupHeaderFaxContact.Visible = True
        End If

        ' Summary layout: a simplified slip outside the DataSet mode, or a non-detailed edition in
        ' the Transmission module, hides the transfer bands and keeps only the page-break band.
        If (CBool(strBordereauSimplifie) AndAlso blnSourceBoiteEnvoi = False) OrElse (gblnEditionDetailleeTrans = False AndAlso TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule) Then
            GroupHeader_1.Visible = False
            GroupFooter.Visible = False
            DetailSautDePage.Visible = True
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
            Detail1.Visible = False
            If blnSourceBoiteEnvoi Then
                ' In the DataSet mode the Detail band repeats once per header row, so each
                ' remittance produces one summary slip; for three header rows Detail prints three
                ' times.
                Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count
            End If
            Detail.PrintOnEmptyDataSource = True
        Else
            If blnSourceBoiteEnvoi Then
                ' Full layout: Detail repeats once per transfer row, counted over every remittance
                ' in the DataSet mode or over the sorted view otherwise.
                Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
            Else
                Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
            End If
            Detail.PrintOnEmptyDataSource = True
        End If
    End Sub

    Private Sub lblAgence_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDomiciliation.BeforePrint

        If strAgence <> "" Then
            lblDomiciliation.Text = strAgence
        Else
            ' An empty agency prints a dash so the field is not left blank.
            lblDomiciliation.Text = "-"
        End If

    End Sub

    Private Sub lblNo_emetteur_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNo_emetteur.BeforePrint

        If strNo_emetteur <> "" Then
            lblNo_emetteur.Text = strNo_emetteur
        Else
            lblNo_emetteur.Text = "-"
        End If

    End Sub

    Private Sub lblDateRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDateRemise.BeforePrint

        ' Nothing and the empty string both print a dash; only a non-empty date string is shown.
        If strDateRemise = Nothing Then
            lblDateRemise.Text = "-"
        ElseIf strDateRemise = "" Then
            lblDateRemise.Text = "-"
        Else
            lblDateRemise.Text = strDateRemise
        End If

    End Sub

    Private Sub lblReferenceRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReferenceRemise.BeforePrint

        If strReferenceRemise <> "" Then
            lblReferenceRemise.Text = strReferenceRemise
        Else
            lblReferenceRemise.Text = "-"
        End If

    End Sub

    Private Sub lblNomSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNomSoc.BeforePrint

        lblNomSoc.Text = strNom_Soc

    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint

        ' Media "1" selects the teletransmitted title; any other value, including empty, selects
        ' the magnetic one.
        If strMediaUtilise = "1" Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de virements télétransmis")
        Else
            lblTitre.Text = Traduire("Bordereau de remise en banque de virements magnétiques")
        End If

    End Sub

    Private Sub lblContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblContact.BeforePrint

        lblContact.Text = Traduire("Contact :") & " " & strContact

    End Sub

    Private Sub lblTelContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTelContact.BeforePrint

        lblTelContact.Text = Traduire("Tél. :") & " " & strTelContact

    End Sub

    Private Sub lblFaxContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblFaxContact.BeforePrint

        lblFaxContact.Text = Traduire("Fax:") & " " & strFaxContact

    End Sub

    Private Sub lblRib_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRib.BeforePrint

        lblRib.Text = strRib

    End Sub

    Private Sub lblTypeRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTypeRemise.BeforePrint

        lblTypeRemise.Text = strTypeRemise

    End Sub

    Private Sub lblNombreTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNombreTotal.BeforePrint

        lblNombreTotal.Text = strNombreTotal

    End Sub

    Private Sub lblMontantTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblMontantTotal.BeforePrint

        ' The total is converted to a number and formatted with grouped thousands and two
        ' decimals, for example 1234.5 gives 1,234.50 with the current culture's separators.
        lblMontantTotal.Text = Format(TransformeCDbl(strMontantTotal, 0), "###,###,###,###,###,##0.00")

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' Both summary cases from Me_BeforePrint leave the counters untouched, since Detail1 is
        ' hidden and reads no row.
        If (CBool(strBordereauSimplifie) AndAlso blnSourceBoiteEnvoi = False) Then
            Exit Sub
        End If
        If gblnEditionDetailleeTrans = False AndAlso TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            Exit Sub
        End If
        intCompteurLigne = intCompteurLigne + 1

        intNumeroLigneCurrentRow = intNumeroLigneCurrentRow + 1

        ' Reaching the last row of the current remittance, with another header row still to come,
        ' shows the page-break band and the group headers for the next slip. With three detail
        ' rows the index reaches 2 (Length - 1) on the third row.
        If blnSourceBoiteEnvoi = True AndAlso intNumeroLigneCurrentRow >= CInt(drCurrentRows.Length - 1) AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count - 1 Then
            DetailSautDePage.Visible = True
            afficheHeaders(True)
        Else
            DetailSautDePage.Visible = False

            afficheHeaders(False)
        End If
    End Sub

    ''' <summary>
    ''' Reads the row that Detail_BeforePrint has just pointed to, so it relies on that handler
    ''' running first for the same row.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        If blnSourceBoiteEnvoi Then
            ' Each value goes through TransformeCStr before display; the RIB comes whole from the
            ' VIR_RIB column.
            lblVIR_RS.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RS"), False, True)
            lblBENEF_CODE.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("BENEF_CODE"), False, True)
            lblVIR_AGENCE.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_AGENCE"), False, True)
            lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_RIB"), False, True)
            lblVIR_MONTANT.Text = Format(TransformeCDbl(drCurrentRows(intNumeroLigneCurrentRow)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
            lblVIR_LIBELLE.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_LIBELLE"), False, True)
            lblVIR_REF.Text = TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow)("VIR_REF"), False, True)
        Else
            ' The position is intCompteurLigne - 1, because the counter was already incremented
            ' for this row.
            lblVIR_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_RS"), False, True)
            lblBENEF_CODE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("BENEF_CODE"), False, True)
            lblVIR_AGENCE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_AGENCE"), False, True)
            ' Here the RIB is assembled from four columns joined by single spaces.
            lblVIR_CB_VIR_CG_VIR_COMPTE_VIR_CLERIB.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_CB"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_CG"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_COMPTE"), False, True) & " " & TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_CLERIB"), False, True)
            lblVIR_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne - 1)("VIR_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
            lblVIR_LIBELLE.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_LIBELLE"), False, True)
            lblVIR_REF.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("VIR_REF"), False, True)
        End If
    End Sub

    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint

        ' Reset to -1 so the next Detail_BeforePrint starts the new remittance at row 0.
        intNumeroLigneCurrentRow = -1
        intNumeroLigneEntete = intNumeroLigneEntete + 1

        ' Past the last header row nothing is reloaded, so the fields keep the values of the last
        ' remittance.
        If blnSourceBoiteEnvoi = True AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count Then

            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)
            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete)("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete)("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete)("DOS_RIB").ToString
            ' Taken from the global settings rather than the header row, so every remittance uses
            ' the same slip layout and media.
            strBordereauSimplifie = gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_NOMBRE_TOTAL").ToString
            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete)("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete)("REF_REMISE").ToString
            strMediaUtilise = gintMediaUtilise.ToString
            If dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE") Is System.DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete)("CTC_NUM_EMETTEUR").ToString
            ' Only the first matching detail row supplies the contact, phone and fax; with no
            ' matching rows the previous remittance's values stay.
            Dim drs() As DataRow = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)
            For Each dr As DataRow In drs
                strContact = dr("CONTACT").ToString
                strTelContact = dr("CTC_TEL").ToString
                strFaxContact = dr("CTC_FAX").ToString
                Exit For
            Next
            ' An empty contact, phone or fax hides its whole band for this remittance too.
            GroupHeaderContact.Visible = GroupHeaderContact.Visible AndAlso strContact <> ""
            GroupHeaderTelContact.Visible = GroupHeaderTelContact.Visible AndAlso strTelContact <> ""
            GroupHeaderFaxContact.Visible = GroupHeaderFaxContact.Visible AndAlso strFaxContact <> ""
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides all six group headers together; the contact bands are then narrowed again by
    ''' DetailSautDePage_BeforePrint when their text is empty.
    ''' </summary>
    Private Sub afficheHeaders(ByVal blnAffiche As Boolean)
        GroupHeader.Visible = blnAffiche
        GroupHeaderContact.Visible = blnAffiche
        GroupHeaderDom.Visible = blnAffiche
        GroupHeaderFaxContact.Visible = blnAffiche
        GroupHeaderRemettant.Visible = blnAffiche
        GroupHeaderTelContact.Visible = blnAffiche
    End Sub
    ''' <summary>
    ''' Single-remittance constructor: sorts the given rows and copies the header values into the
    ''' fields read by the label handlers.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strAgencePP As String, ByVal strRibPP As String, ByVal strFaxPP As String, ByVal strNo_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, ByVal strBordereauSimplifiePP As String, ByVal strMontantTotalPP As String, ByVal strNombreTotalPP As String, ByVal strTypeRemisePP As String, ByVal strReferenceRemisePP As String, ByVal strMediaUtilisePP As String, ByVal strDateRemisePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        Try
            InitializeComponent()

            ' During language administration the report is built with its controls only, with no
            ' data or fields set.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_VIR_Historique"

            ' A sort failure shows a message and construction continues with the view unsorted.
            Try
                ' tri (NE PAS METTRE A null OU a "" en cas d'abscence de tri, ou bien retirer les accent du message, ou le traduire)
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNom_Soc = strNom_SocPP
            strAgence = strAgencePP
            strRib = strRibPP
            strNo_emetteur = strNo_emetteurPP
            strContact = strContactPP
            strTelContact = strTelContactPP
            strFaxContact = strFaxContactPP
            strBordereauSimplifie = strBordereauSimplifiePP
            strMontantTotal = strMontantTotalPP
            strNombreTotal = strNombreTotalPP
            strTypeRemise = strTypeRemisePP
            strReferenceRemise = strReferenceRemisePP
            strMediaUtilise = strMediaUtilisePP
            strDateRemise = strDateRemisePP

            Text26.Text = TurboDLL.General.gstrNomProduit
            'traduit les controles de l'état et le caption
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the last character of the message removed and the text after the last
            ' dot of Me.ToString appended.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    ''' <summary>
    ''' DataSet constructor: takes the first header row as the current remittance and switches every
    ''' handler to the multi-remittance path.
    ''' </summary>
    Public Sub New(ByVal dsImpressionPP As DataSet)
        Try
            InitializeComponent()

            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            Me.Name = "XR_VIR_Historique"

            dtEnTete = dsImpressionPP.Tables("EnTete")

            ' Extraction des données du contact à partir du nom de la société
            If Not dtEnTete Is Nothing Then
                Dim drCtc As DataRow
                ' Header rows are scanned in order, and the first company with a matching contact
                ' row supplies contact, phone and fax for the report.
                For Each drReader As DataRow In dtEnTete.Rows
                    ' Apostrophes in the company name are doubled so the name stays inside its
                    ' quoted SQL literal.
                    drCtc = BaseDeDonnees.RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & TransformeCStr(drReader("SOC_NOM"), False, True).Replace("'", "''") & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
                    If Not drCtc Is Nothing Then
                        strContact = TransformeCStr(drCtc("CTC_NOM"), False, True) & " " & TransformeCStr(drCtc("CTC_PRENOM"), False, True)
                        strTelContact = TransformeCStr(drCtc("CTC_TEL"), False, True)
                        strFaxContact = TransformeCStr(drCtc("CTC_FAX"), False, True)
                        Exit For
                    End If
                Next
            End If

            dtDetail = dsImpressionPP.Tables("Detail")

            ' Needs at least one header row; the ID_REMISE value is placed unquoted into the
            ' DataTable.Select filter.
            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete)("ID_REMISE").ToString)

            blnSourceBoiteEnvoi = True

            ' These assignments mirror those in DetailSautDePage_BeforePrint for index 0, so the
            ' first slip is filled before any page-break band runs.
            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete)("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete)("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete)("DOS_RIB").ToString
            strBordereauSimplifie = gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete)("VIR_NOMBRE_TOTAL").ToString
            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete)("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete)("REF_REMISE").ToString
            strMediaUtilise = gintMediaUtilise.ToString
            If dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE") Is System.DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete)("CTC_NUM_EMETTEUR").ToString

            'traduit les controles de l'état et le caption
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
End Class
