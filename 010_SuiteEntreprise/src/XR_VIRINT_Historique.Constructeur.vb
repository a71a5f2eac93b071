' Lays out a printable bank remittance slip for international or European transfers, in one of two
' ways. The first constructor takes a DataTable plus header strings supplied by the caller. The
' second takes a DataSet with "EnTete" and "Detail" tables, completes blank contact fields from
' the database and calls fillHeader. Both split the rows into a view of transfers, with VIR_NUM
' set, and a recap view, with VIR_NUM null. Before printing, the BeforePrint handler picks which
' bands show and the title, then calls fillGroupHeader; blnSourceBoiteEnvoi and
' intNumeroLigneEntete carry the constructor's choice into it.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class XR_VIRINT_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Header values copied from the first constructor's arguments; the DataSet constructor leaves
    ''' them empty.
    ''' </summary>
    Dim strNom_Soc As String = ""
    Dim strAgence As String = ""
    Dim strFax As String = ""
    Dim strNo_emetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strMontantTotal As String = ""
    Dim strNombreTotal As String = ""
    Dim strReferenceRemise As String = ""
    Dim strDate As String = ""

    Dim strIban As String = ""
    Dim strSiret As String = ""
    Dim strBanque As String = ""
    Dim strDevise As String = ""

    ''' <summary>
    ''' Values prefixed RFT come from separate constructor arguments, kept apart from the main bank,
    ''' IBAN and currency.
    ''' </summary>
    Dim strBanqueRFT As String = ""
    Dim strIbanRFT As String = ""
    Dim strDeviseRFT As String = ""
    Dim strContreValeurEur As String = ""

    Dim strIntituleCompte As String = ""

    ''' <summary>
    ''' Index of the header row in dtEnTete used for the recap filter and the title; nothing shown
    ''' changes it from 0.
    ''' </summary>
    Dim intNumeroLigneEntete As Integer = 0
    Dim blnMultiDevise As Boolean = False

    ''' <summary>
    ''' Set True only by the DataSet constructor; BeforePrint uses it to choose bands and the title
    ''' source.
    ''' </summary>
    Dim blnSourceBoiteEnvoi As Boolean = False

    Dim intCompteurLigne As Integer = -1

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strSiretPP As String, ByVal strAgencePP As String, ByVal strIbanPP As String, ByVal strFaxPP As String, ByVal strNo_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, ByVal strBanquePP As String, ByVal strDevisePP As String, ByVal strMontantTotalPP As String, ByVal strNombreTotalPP As String, ByVal strReferenceRemisePP As String, ByVal strBanqueRFTPP As String, ByVal strIbanRFTPP As String, ByVal strDeviseRFTPP As String, ByVal strDatePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)
        Try
            '----- APPEL REQUIS PAR LE CONCEPTEUR -----
            InitializeComponent()

            ' In language administration mode construction stops right after InitializeComponent,
            ' so no views are built and no values copied.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            ' Rows with a VIR_NUM are individual transfers; rows without one form the recap, so
            ' each row lands in exactly one view.
            viewDataView = New DataView(dTablePP, "Not VIR_NUM Is Null", "", DataViewRowState.CurrentRows)
            viewDataViewRecap = New DataView(dTablePP, "VIR_NUM Is Null", "", DataViewRowState.CurrentRows)

            Name = "XR_VIRINT_HISTORIQUE"

            Try
                'Tri en fonction de la table des colonnes triées
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                ' A sort error is only reported, and the report goes on with the unsorted view.
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNom_Soc = strNom_SocPP
            strAgence = strAgencePP
            strIban = strIbanPP
            strFax = strFaxPP

            strNo_emetteur = strNo_emetteurPP
            strContact = strContactPP
            strTelContact = strTelContactPP
            strFaxContact = strFaxContactPP

            strMontantTotal = strMontantTotalPP
            strNombreTotal = strNombreTotalPP
            strReferenceRemise = strReferenceRemisePP
            strDate = strDatePP
            strSiret = strSiretPP

            strBanque = strBanquePP
            strDevise = strDevisePP

            strBanqueRFT = strBanqueRFTPP
            strIbanRFT = strIbanRFTPP
            strDeviseRFT = strDeviseRFTPP

            '----- AFFECTATION DU TEXTE AUX LABELS -----
            Text21.Text = gstrNomProduit

            ' Runs last so the translation covers the label texts set above.
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the message, usually its final period, then adds the
            ' class name taken after the last dot of ToString. An empty message would make Remove
            ' throw here.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring((Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub

    '<SECTION> = CONSTRUTEUR UTILISANT DES DATATABLES 
    '*****************************************************************************************************
    'Sous-section : CONSTRUTEUR UTILISANT DES DATATABLES
    'Commentaire  : Constructeur de XR_VIRINT_Historique pour utiliser le dataset issu de la boite d'envoi
    'Paramètres   : Datset
    'Retour       : 
    Public Sub New(ByVal dsImpressionPP As DataSet, Optional ByVal strIntituleComptePP As String = "")
        Try
            '----- APPEL REQUIS PAR LE CONCEPTEUR -----
            InitializeComponent()

            ' Assigned before the language check, so the account title is kept even when
            ' construction stops early.
            strIntituleCompte = strIntituleComptePP

            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            dtEnTete = dsImpressionPP.Tables("EnTete")

            ' Without an EnTete table the contact completion is skipped.
            If Not dtEnTete Is Nothing Then
                Dim drSociete As DataRow
                For Each drSociete In dtEnTete.Rows
                    ' Quotes in the company name are doubled so the name stays a valid SQL
                    ' literal.
                    Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL FROM CONTACT, SOCIETE WHERE SOCIETE.SOC_NOM = '" & Replace(TransformeCStr(drSociete("SOC_NOM"), False, True), "'", "''") & "' AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", ModuleSociete.BDD, Nothing, True, -1, Nothing, Nothing)
                    If Not dr Is Nothing Then
                        ' Only blank fields are filled, so values already in the header row win.
                        ' For example, a blank CTC_NOM becomes the contact's CTC_NOM, a space,
                        ' then CTC_PRENOM.
                        If Trim(TransformeCStr(drSociete("CTC_NOM"), False, True)) = "" Then
                            drSociete("CTC_NOM") = TransformeCStr(dr("CTC_NOM"), False, True) & " " & TransformeCStr(dr("CTC_PRENOM"), False, True)
                        End If
                        If Trim(TransformeCStr(drSociete("CTC_TEL"), False, True)) = "" Then
                            drSociete("CTC_TEL") = TransformeCStr(dr("CTC_TEL"), False, True)
                        End If
                        If Trim(TransformeCStr(drSociete("CTC_FAX"), False, True)) = "" Then
                            drSociete("CTC_FAX") = TransformeCStr(dr("CTC_FAX"), False, True)
                        End If
                    End If
                Next
            End If

            dtDetail = dsImpressionPP.Tables("Detail")
            ' Transfers are ordered by remittance, then by currency, so rows of the same
            ' remittance and currency come together.
            viewDataView = New DataView(dtDetail, "Not VIR_NUM Is Null", "ID_REMISE ASC,VIR_DEVISE ASC", DataViewRowState.CurrentRows)
            ' The recap is limited to the ID_REMISE of the current header row.
            viewDataViewRecap = New DataView(dtDetail, "VIR_NUM Is Null AND ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString, "ID_REMISE ASC", DataViewRowState.CurrentRows)
            blnSourceBoiteEnvoi = True

            ' Called after dtEnTete and both views are set, since the header content is filled
            ' from them.
            fillHeader()

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring((Me.ToString.LastIndexOf(".") + 1)))
        End Try
    End Sub
    '</SECTION> FIN = CONSTRUTEUR UTILISANT DES DATATABLES 

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'Affecte la date du jour
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Simplified slip: it applies to data passed to the first constructor, or to the
        ' transmission module when detailed editing is off.
        If (gblnEditerBordereauSimplifie AndAlso Not blnSourceBoiteEnvoi) _
                OrElse (Not gblnEditionDetailleeTrans AndAlso gstrModuleSelectionne = ModuleTransmission.ValeurModule) Then
            ' Hides every detail band and shows the page-break band, so only the header and
            ' summary parts print.
            Detail.Visible = False
            DetailReport.Visible = False
            Details.Visible = False
            GroupHeaderTitreDetails.Visible = False
            GroupFooter.Visible = False
            DetailSautDePage.Visible = True

            XrCrossBandBox1.Visible = False

            If blnSourceBoiteEnvoi Then
                ' One Detail repetition per header row, printed even without a bound data source.
                Detail.RepeatCountOnEmptyDataSource = dtEnTete.Rows.Count
                Detail.PrintOnEmptyDataSource = True
            End If
        Else
            ' Detail repeats once per transfer in viewDataView; with zero transfers it prints
            ' nothing.
            Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
            Detail.PrintOnEmptyDataSource = True
        End If

        If blnSourceBoiteEnvoi Then
            ' The title follows the remittance type of the current header row rather than the
            ' selected module.
            If dtEnTete.Rows(intNumeroLigneEntete).Item("TYPE_REMISE").ToString = "MT101 (SWIFT)" Then
                lblTitre.Text = Traduire("Bordereau de remise en banque de MT101")
            Else
                lblTitre.Text = Traduire("Bordereau de remise en banque de Virements Internationaux ou Européens")
            End If

        ElseIf gstrModuleSelectionne = ModuleMT101.ValeurModule Then
            ' Outside the mailbox source the title depends on the module and on the media,
            ' teletransmission or magnetic.
            If gintMediaUtilise = MediaEnum.Teletransmission Then
                lblTitre.Text = Traduire("Bordereau de remise en banque de MT101 télétransmis")
            Else
                lblTitre.Text = Traduire("Bordereau de remise en banque de MT101 magnétiques")
            End If
            ' The count label names MT101 messages here and transfers in the other branch.
            lblbln_rft_Intitule.Text = Traduire("Nombre de MT101 :")
        Else
            If gintMediaUtilise = MediaEnum.Teletransmission Then
                lblTitre.Text = Traduire("Bordereau de remise en banque de Virements Internationaux ou Européens télétransmis")
            Else
                lblTitre.Text = Traduire("Bordereau de remise en banque de Virements Internationaux ou Européens magnétiques")
            End If
            lblbln_rft_Intitule.Text = Traduire("Nombre de virements :")
        End If

        ' Runs after band visibility and title are set, as the last step before printing.
        fillGroupHeader()

    End Sub
End Class
