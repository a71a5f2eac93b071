' Prints a bank remittance slip for direct debits, with header labels for the remitting company
' and one Detail pass per debit line. The first constructor takes one sorted table plus every
' header value as strings; the second takes a DataSet whose "EnTete" rows are remittances and
' whose "Detail" rows are linked to them by ID_REMISE. In that second mode, Detail_BeforePrint and
' DetailSautDePage_BeforePrint walk the remittances in order: after the last line of one slip, a
' page-break band loads the next header row into the shared string fields that the label handlers
' read. No data source is bound, so the number of Detail passes is set in Me_BeforePrint from row
' counts.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI

Public Class XR_PREL_Historique

    Inherits XtraReport

#Region "Déclaration des Variables"

    ''' <summary>
    ''' Sorted rows of the first constructor's table, read by position in Detail1_BeforePrint; stays
    ''' Nothing in DataSet mode.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' Detail rows of the remittance being printed, replaced each time DetailSautDePage_BeforePrint
    ''' advances to the next header row.
    ''' </summary>
    Dim drCurrentRows() As DataRow
    Dim dtEnTete As DataTable = Nothing
    Dim dtDetail As DataTable = Nothing
    ''' <summary>
    ''' Index into dtEnTete of the remittance whose slip is printing; only
    ''' DetailSautDePage_BeforePrint advances it.
    ''' </summary>
    Dim intNumeroLigneEntete As Integer = 0
    ''' <summary>
    ''' Position within drCurrentRows; starts at -1 so the first Detail pass, which adds one before
    ''' reading, lands on 0.
    ''' </summary>
    Dim intNumeroLigneCurrentRow As Integer = -1

    ''' <summary>
    ''' True only when built from the DataSet, which switches the row source and enables page breaks
    ''' between remittances.
    ''' </summary>
    Dim blnSourceBoiteEnvoi As Boolean = False

    ''' <summary>
    ''' These values are read by the label BeforePrint handlers; in DataSet mode they are
    ''' overwritten for each remittance.
    ''' </summary>
    Dim strNom_Soc As String = ""
    Dim strAgence As String = ""
    Dim strRib As String = ""
    Dim strFax As String = ""
    Dim strNo_emetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strBordereauSimplifie As String = ""
    Dim strMontantTotal As String = ""
    Dim strNombreTotal As String = ""
    Dim strTypeRemise As String = ""
    Dim strReferenceRemise As String = ""
    Dim strMediaUtilise As String = ""
    Dim strDateRemise As String = ""

#End Region
#Region "propriétés Privées"
    ''' <summary>
    ''' Counts every Detail pass across the whole report, from 1 after the first increment; only the
    ''' table mode uses it as an index.
    ''' </summary>
    Dim intCompteurLigne As Integer = 0

#End Region

#Region "Constructeur"
    ''' <summary>
    ''' Single-slip mode: the caller supplies every header value, and strTabTriPP with
    ''' strTabOrdreTriPP is turned into the DataView sort expression.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, _
    ByVal strNom_SocPP As String, _
    ByVal strAgencePP As String, _
    ByVal strRibPP As String, _
    ByVal strFaxPP As String, _
    ByVal strNo_emetteurPP As String, _
    ByVal strContactPP As String, _
    ByVal strTelContactPP As String, _
    ByVal strFaxContactPP As String, _
    ByVal strBordereauSimplifiePP As String, _
    ByVal strMontantTotalPP As String, _
    ByVal strNombreTotalPP As String, _
    ByVal strTypeRemisePP As String, _
    ByVal strReferenceRemisePP As String, _
    ByVal strMediaUtilisePP As String, _
    ByVal strDateRemisePP As String, _
    ByVal strTabTriPP() As String, _
    ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        Try

            'Appel obligatoire pour le Concepteur de composants
            InitializeComponent()

            'Ne charge pas en mode traduction
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                ' In language administration mode the report keeps only its designer layout, so
                ' its labels can be translated without data.
                Exit Sub
            End If

            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PREL_Historique"

            'définition du tri de la source de données
            Try
                ' A bad sort expression only shows a message; the report then prints in the
                ' table's own order.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch exp As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try


            strNom_Soc = strNom_SocPP
            strAgence = strAgencePP
            strRib = strRibPP
            strFax = strFaxPP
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


            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            'traduction de la form en cours
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)


        Catch exp As Exception
            ' Drops the last character of the inner message and appends the part of Me.ToString
            ' after its last dot, e.g. "Index out of range." becomes "Index out of range dans la
            ' création de XR_PREL_Historique".
            Throw New Exception(exp.Message.Remove(exp.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    ''' <summary>
    ''' Multi-slip mode: one slip per "EnTete" row, each followed by its "Detail" rows with the same
    ''' ID_REMISE. At least one header row is needed, since row 0 is read directly; any failure is
    ''' rewrapped like the other constructor.
    ''' </summary>
    Public Sub New(ByVal dsImpressionPP As System.Data.DataSet)
        Try

            'Appel obligatoire pour le Concepteur de composants
            Me.InitializeComponent()

            'Ne charge pas en mode traduction
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            Me.Name = "XR_PREL_Historique"

            dtEnTete = dsImpressionPP.Tables.Item("EnTete")
            If (Not dtEnTete Is Nothing) Then
                For Each dr As DataRow In dtEnTete.Rows
                    ' Quotes are doubled so the company name stays inside the SQL string literal.
                    ' Only the first header row's company sets the contact for the first slip.
                    Dim drInfos As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & Replace(TurboDLL.General.TransformeCStr(dr("SOC_NOM"), False, True), "'", "''") & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
                    ' When no contact is found, the three contact fields stay empty and
                    ' Me_BeforePrint hides their group headers.
                    If Not drInfos Is Nothing Then
                        strContact = TurboDLL.General.TransformeCStr(drInfos("CTC_NOM"), False, True) & " " & TurboDLL.General.TransformeCStr(drInfos("CTC_PRENOM"), False, True)
                        strTelContact = TurboDLL.General.TransformeCStr(drInfos("CTC_TEL"), False, True)
                        strFaxContact = TurboDLL.General.TransformeCStr(drInfos("CTC_FAX"), False, True)
                    End If
                    Exit For
                Next
            End If

            dtDetail = dsImpressionPP.Tables.Item("Detail")
            ' Loads the first remittance's lines; Detail1 is hidden when there are none, so
            ' Detail1_BeforePrint never indexes an empty array.
            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString)
            Me.Detail1.Visible = (drCurrentRows.Length > 0)
            blnSourceBoiteEnvoi = True

            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete).Item("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RIB").ToString
            strBordereauSimplifie = General.gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete).Item("PRE_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete).Item("PRE_NOMBRE_TOTAL").ToString
            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete).Item("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete).Item("REF_REMISE").ToString
            strMediaUtilise = General.gintMediaUtilise.ToString
            ' A null date becomes "", which lblDateRemise_BeforePrint prints as "-".
            If dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE") Is DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete).Item("CTC_NUM_EMETTEUR").ToString

            'traduction de la form en cours
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch exp As Exception
            Throw New Exception(exp.Message.Remove(exp.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region
#Region "Evenements Form"
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Settings file read from the application folder on each print.
        Dim objGestionFichierIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' The recipient code column is hidden in the Transmission and Parapheur modules, and also
        ' unless the ini key reads TRUE in any case; a missing key yields "-1" and so hides it.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule OrElse TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule OrElse objGestionFichierIni.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper <> "TRUE" Then
            Me.lblCodeDestinataire.Visible = False
            Me.lblDEST_CODE.Visible = False
        Else
            Me.lblCodeDestinataire.Visible = True
            Me.lblDEST_CODE.Visible = True
        End If

        'Vérification des GroupHeaders 
        If strNom_Soc = "" Then
            Me.GroupHeaderContact.Visible = False
        Else
            Me.GroupHeaderContact.Visible = True
        End If
        ' This test overwrites the visibility set just above for the same band, so
        ' GroupHeaderContact follows strContact alone.
        If strContact = "" Then
            Me.GroupHeaderContact.Visible = False
        Else
            Me.GroupHeaderContact.Visible = True
        End If
        If strTelContact = "" Then
            Me.GroupHeaderTelContact.Visible = False
        Else
            Me.GroupHeaderTelContact.Visible = True
        End If
        If strFaxContact = "" Then
            Me.GroupHeaderFaxContact.Visible = False
        Else
            Me.GroupHeaderFaxContact.Visible = True
        End If

        ' The simplified edition drops the line band and its frames; each Detail pass still runs,
        ' so page breaks between slips are kept.
        If General.IsEditionSimplifiee() Then
            Me.GroupHeader_1.Visible = False
            Me.Detail1.Visible = False
            Me.XrCrossBandBox1.Visible = False
            Me.XrCrossBandBox2.Visible = False
        End If


        If blnSourceBoiteEnvoi = True Then
            ' In inbox mode this counts the detail rows of every remittance together. A remittance
            ' with no rows adds one more pass: here for the first one, later for the others when
            ' their slip starts.
            Me.Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
            If drCurrentRows.Length = 0 Then
                Me.Detail.RepeatCountOnEmptyDataSource += 1
            End If
        Else
            ' Table mode: one Detail pass per row of the sorted view.
            Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        End If

        ' Together with the repeat count this makes the Detail band print that many times with no
        ' bound data; the handlers fetch each row by index.
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub
    Private Sub lblAgence_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblAgence.BeforePrint
        If strAgence <> "" Then
            Me.lblAgence.Text = strAgence
            ' strFax is only set by the first constructor, so DataSet slips show the agency
            ' without a fax number.
            If strFax <> "" Then
                Me.lblAgence.Text &= " (N° Fax : " & strFax & ")"
            End If
        Else
            Me.lblAgence.Text = "-"
        End If
    End Sub
    Private Sub lblNo_emetteur_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNo_emetteur.BeforePrint
        If strNo_emetteur <> "" Then
            Me.lblNo_emetteur.Text = strNo_emetteur
        Else
            Me.lblNo_emetteur.Text = "-"
        End If
    End Sub
    Private Sub lblDateRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDateRemise.BeforePrint
        If strDateRemise = Nothing Then
            Me.lblDateRemise.Text = "-"
        ElseIf strDateRemise = "" Then
            Me.lblDateRemise.Text = "-"
        Else
            Me.lblDateRemise.Text = strDateRemise
        End If
    End Sub
    Private Sub lblReferenceRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblReferenceRemise.BeforePrint
        If strReferenceRemise <> "" Then
            Me.lblReferenceRemise.Text = strReferenceRemise
        Else
            Me.lblReferenceRemise.Text = "-"
        End If
    End Sub
    Private Sub lblNomSoc_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNomSoc.BeforePrint
        Me.lblNomSoc.Text = strNom_Soc
    End Sub
    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        ' Media code "1" titles the slip as teletransmitted; any other value, including empty,
        ' titles it as magnetic media.
        If strMediaUtilise = "1" Then ' Télétransmission
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de Prélèvements") & " " & TurboDLL.General.Traduire("télétransmis")
        Else ' Media Magnétique
            Me.lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de Prélèvements") & " " & TurboDLL.General.Traduire("magnétiques")
        End If
    End Sub
    Private Sub lblContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblContact.BeforePrint
        Me.lblContact.Text = TurboDLL.General.Traduire("Contact : ") & strContact
    End Sub
    Private Sub lblTelContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTelContact.BeforePrint
        Me.lblTelContact.Text = TurboDLL.General.Traduire("Tél. : ") & strTelContact
    End Sub
    Private Sub lblFaxContact_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblFaxContact.BeforePrint
        Me.lblFaxContact.Text = TurboDLL.General.Traduire("Fax: ") & strFaxContact
    End Sub

    Private Sub lblRib_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRib.BeforePrint
        Me.lblRib.Text = strRib
    End Sub
    Private Sub lblTypeRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTypeRemise.BeforePrint
        Me.lblTypeRemise.Text = strTypeRemise
    End Sub
    Private Sub lblNombreTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNombreTotal.BeforePrint
        Me.lblNombreTotal.Text = strNombreTotal
    End Sub
    Private Sub lblMontantTotal_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblMontantTotal.BeforePrint
        ' Two decimals and grouped thousands; e.g. 1234.5 prints as 1,234.50, with separators from
        ' the current culture.
        Me.lblMontantTotal.Text = Format(TurboDLL.General.TransformeCDbl(strMontantTotal, 0), "###,###,###,###,###,##0.00")
    End Sub

    ''' <summary>
    ''' Runs before each Detail pass, and both counters advance here first. In DataSet mode a page
    ''' break is shown once the index reaches the last line of the current remittance and another
    ''' header row remains. Example: remittances of 3 and 2 lines give 5 passes, with a break after
    ''' pass 3 and none after pass 5.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        intCompteurLigne += 1
        intNumeroLigneCurrentRow += 1
        If General.IsEditionSimplifiee() Then
            ' Same break rule for the simplified edition, without toggling headers; dtEnTete is
            ' Nothing in table mode, so no break occurs there.
            If Not dtEnTete Is Nothing AndAlso intNumeroLigneCurrentRow >= drCurrentRows.Length - 1 AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count - 1 Then
                DetailSautDePage.Visible = True
            Else
                DetailSautDePage.Visible = False
            End If
        Else
            If blnSourceBoiteEnvoi = True AndAlso intNumeroLigneCurrentRow >= drCurrentRows.Length - 1 AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count - 1 Then
                DetailSautDePage.Visible = True

                ' Headers are shown only on the pass that ends a slip, so they print ahead of the
                ' next slip; otherwise they are hidden between lines.
                afficheHeaders(True)
            Else
                DetailSautDePage.Visible = False
                afficheHeaders(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills one debit line. It reads drCurrentRows at the index set in Detail_BeforePrint, so the
    ''' page-break band must not reset that index until this line has printed.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        If blnSourceBoiteEnvoi = True Then
            Me.lblPRE_RS.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_RS"), False, True)
            Me.lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("DEST_CODE"), False, True)

            Me.lblPRE_AGENCE.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_AGENCE"), False, True)
            ' DataSet rows carry the bank details in one PRE_RIB column, while table mode joins
            ' four columns with spaces.
            Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_RIB"), False, True)

            Me.lblPRE_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
            Me.lblPRE_LIBELLE.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_LIBELLE"), False, True)
            Me.lblPRE_REF.Text = TurboDLL.General.TransformeCStr(drCurrentRows(intNumeroLigneCurrentRow).Item("PRE_REF"), False, True)
        ElseIf blnSourceBoiteEnvoi = False Then

            ' intCompteurLigne is 1-based after its increment, so subtracting 1 gives the view row
            ' of this pass.
            Me.lblDEST_CODE.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("DEST_CODE"), False, True)
            Me.lblPRE_RS.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_RS"), False, True)
            Me.lblPRE_AGENCE.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_AGENCE"), False, True)
            Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_CB"), False, True) & " " & TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_CG"), False, True) & " " & TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_COMPTE"), False, True) & " " & TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_CLERIB"), False, True)
            Me.lblPRE_MONTANT.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView(intCompteurLigne - 1).Item("PRE_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR "
            Me.lblPRE_LIBELLE.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_LIBELLE"), False, True)
            Me.lblPRE_REF.Text = TurboDLL.General.TransformeCStr(viewDataView(intCompteurLigne - 1).Item("PRE_REF"), False, True)

        End If
    End Sub

    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint
        intNumeroLigneCurrentRow = -1
        intNumeroLigneEntete += 1
        If Not dtEnTete Is Nothing AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count Then
            drCurrentRows = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString)
            Me.Detail1.Visible = (drCurrentRows.Length > 0)
            If drCurrentRows.Length = 0 Then
                ' An empty remittance gets one extra Detail pass, so its slip can still end with a
                ' page break. Example: 2, 0 and 1 lines give 3 rows plus 1, that is 4 passes, with
                ' breaks after passes 2 and 3.
                Me.Detail.RepeatCountOnEmptyDataSource += 1
            End If
            strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete).Item("SOC_NOM").ToString
            strAgence = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_AGENCE").ToString
            strRib = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RIB").ToString
            strBordereauSimplifie = General.gblnEditerBordereauSimplifie.ToString
            strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete).Item("PRE_MONTANT_TOTAL").ToString
            strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete).Item("PRE_NOMBRE_TOTAL").ToString

            strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete).Item("TYPE_REMISE").ToString
            strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete).Item("REF_REMISE").ToString
            strMediaUtilise = General.gintMediaUtilise.ToString
            If dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE") Is DBNull.Value Then
                strDateRemise = ""
            Else
                strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE"), "dd/MM/yyyy")
            End If
            strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete).Item("CTC_NUM_EMETTEUR").ToString
            ' Later slips take the contact from the first line's CONTACT columns instead of
            ' querying the database; a remittance with no lines keeps the previous slip's contact.
            For Each drCurrentRow As DataRow In drCurrentRows
                strContact = drCurrentRow.Item("CONTACT").ToString
                strTelContact = drCurrentRow.Item("CTC_TEL").ToString
                strFaxContact = drCurrentRow.Item("CTC_FAX").ToString
                Exit For
            Next
        End If

    End Sub

#End Region
#Region "Methodes"
    ''' <summary>
    ''' Sets all six group headers at once; this overrides the contact visibility chosen in
    ''' Me_BeforePrint for the rest of the report.
    ''' </summary>
    Private Sub afficheHeaders(ByVal blnAffiche As Boolean)
        Me.GroupHeader.Visible = blnAffiche
        Me.GroupHeaderContact.Visible = blnAffiche
        Me.GroupHeaderDom.Visible = blnAffiche
        Me.GroupHeaderFaxContact.Visible = blnAffiche
        Me.GroupHeaderRemettant.Visible = blnAffiche
        Me.GroupHeaderTelContact.Visible = blnAffiche
    End Sub
#End Region


End Class
