' Prints a cheque remittance report from two tables: header rows in "EnTete", one per remittance,
' and cheque rows in "Detail", read through a view sorted by remittance then currency. The detail
' band is repeated once per cheque row rather than bound to a data source, so two counters track
' the current cheque and the current header. Report BeforePrint resets both counters and loads the
' first header. Each detail pass then advances the cheque counter and, when the remittance
' changes, loads the next header and shows the header bands again. Label BeforePrint handlers copy
' the cached header strings into the header labels.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.General
Imports TurboDLL.AccesModules

Public Class XR_TLMC

#Region "Declarations des variables"

    ''' <summary>
    ''' Sorted by ID_REMISE then DEVISE_CHEQUE, so each remittance's cheques are contiguous; every
    ''' detail lookup indexes this view, not dtDetail.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private dtEnTete As DataTable = Nothing
    Private dtDetail As DataTable = Nothing

    ''' <summary>
    ''' Index of the current "EnTete" row; fillHeader increments it before reading, so -1 means the
    ''' next call reads row 0.
    ''' </summary>
    Private intNumeroLigneEntete As Integer = -1
    Private blnSourceBoiteEnvoi As Boolean = False

    Private strNom_Soc As String = ""
    Private strSiret As String = ""
    Private strRib As String = ""
    Private strMontantTotal As String = ""
    Private strNombreTotal As String = ""
    Private strTypeRemise As String = ""
    Private strReferenceRemise As String = ""
    Private strDateRemise As String = ""
    Private strDevise As String = ""

    ''' <summary>
    ''' Index into viewDataView of the cheque being printed; Detail_BeforePrint increments it first,
    ''' so -1 makes the first pass read row 0.
    ''' </summary>
    Private intCompteurLigne As Integer = -1

#End Region

#Region "Construction de l'état"

    Public Sub New(ByVal dsImpressionPP As System.Data.DataSet)
        MyBase.New()

        Try
            ' Initialisation 
            InitializeComponent()

            ' While language administration is running, construction stops here and the tables
            ' stay Nothing.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            Me.Name = "XR_TLMC"

            dtEnTete = dsImpressionPP.Tables("EnTete")
            dtDetail = dsImpressionPP.Tables("Detail")
            viewDataView = New DataView(dtDetail, "", "ID_REMISE ASC,DEVISE_CHEQUE ASC", DataViewRowState.CurrentRows)

            blnSourceBoiteEnvoi = True

            ' Remplissage des variables pour affichage
            fillHeader()

            ' When the transmission module is selected and detailed output is off, the per-cheque
            ' bands are hidden and only the header bands print.
            If gblnEditionDetailleeTrans = False AndAlso _
             gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule Then

                GroupHeader_Entetes.Visible = False
                Me.Details.Visible = False
                GroupFooter.Visible = False
                XrCrossBandBox1.Visible = False
                Me.XrCrossBandBox.Visible = False
            End If

            Text26.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the short
            ' class name taken after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

#Region "Gestion des événements de l'état"

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")          ' Affichage date impression
        ' Both counters must be reset on every print so that fillHeader starts again from header
        ' row 0.
        intCompteurLigne = -1
        intNumeroLigneEntete = -1
        fillHeader()
        afficheHeaders(True)
        ' The bands are not data-bound, so the band repeats once per detail row even though the
        ' data source is empty.
        Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

#Region "Header"
    Private Sub lblSiret_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblSiret_Value.BeforePrint
        If strSiret <> "" Then
            lblSiret_Value.Text = strSiret
        Else
            lblSiret_Value.Text = "-"
        End If
    End Sub

    Private Sub lblDateRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDateRemise_Value.BeforePrint
        If strDateRemise = Nothing Then
            lblDateRemise_Value.Text = "-"
        ElseIf strDateRemise = "" Then
            lblDateRemise_Value.Text = "-"
        Else
            lblDateRemise_Value.Text = strDateRemise
        End If
    End Sub

    Private Sub lblReferenceRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblRefRemise_Value.BeforePrint
        If strReferenceRemise <> "" Then
            lblRefRemise_Value.Text = strReferenceRemise
        Else
            lblRefRemise_Value.Text = "-"
        End If
    End Sub


    Private Sub lblNomSoc_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblNomSoc.BeforePrint
        lblNomSoc.Text = strNom_Soc
    End Sub

    Private Sub lblRib_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblRib.BeforePrint
        lblRib.Text = strRib
    End Sub

    Private Sub lblTypeRemise_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblTypeRemise_Value.BeforePrint
        lblTypeRemise_Value.Text = strTypeRemise
    End Sub

    Private Sub lblNombreTotal_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblNbrCheques_Value.BeforePrint
        lblNbrCheques_Value.Text = strNombreTotal
    End Sub

    Private Sub lblMontantTotal_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles lblMontantTotal_Value.BeforePrint
        ' Uses the current header row's decimal count and currency, so it depends on fillHeader
        ' having set intNumeroLigneEntete to a valid row.
        lblMontantTotal_Value.Text = FormaterMontant(TransformeCDbl(strMontantTotal, 0), Integer.Parse(dtEnTete.Rows(intNumeroLigneEntete)("NBDECIMALE_REMISE").ToString)) & " " & dtEnTete.Rows(intNumeroLigneEntete)("DEVISE_REMISE").ToString
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Detail.BeforePrint

        intCompteurLigne += 1
        ' Header rows are matched to remittance groups by position only, so header order must
        ' follow the ascending ID_REMISE order of the view. A change is only looked for while a
        ' following cheque exists and an unread header row remains.
        If intCompteurLigne < viewDataView.Count - 1 AndAlso intNumeroLigneEntete < dtEnTete.Rows.Count - 1 Then
            ' Example with ID_REMISE 1,1,2 and two header rows: at row 0 the next ID is the same,
            ' so headers are hidden. At row 1 the next ID is 2, so a page break is shown, header
            ' index goes to 1 and headers are shown. At row 2 there is no next row, so the else
            ' branch hides them.
            If viewDataView(intCompteurLigne)("ID_REMISE").ToString <> viewDataView(intCompteurLigne + 1)("ID_REMISE").ToString Then
                DetailSautDePage.Visible = True
                fillHeader()
                afficheHeaders(True)
            Else
                DetailSautDePage.Visible = False
                afficheHeaders(False)
            End If
        Else
            DetailSautDePage.Visible = False
            afficheHeaders(False)
        End If
    End Sub

#End Region

#Region "Details"

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Details.BeforePrint

        ' Reads the row selected by Detail_BeforePrint, so that handler must run before this band.
        lblNumCheque_Value.Text = TransformeCStr(viewDataView(intCompteurLigne)("NUM_CHEQUE"), False, True)
        lblRefCheque_Value.Text = TransformeCStr(viewDataView(intCompteurLigne)("REF_CHEQUE"), False, True)

        lblRefPaiement_Value.Text = TransformeCStr(viewDataView(intCompteurLigne)("REF_PAIEMENT"), False, True)

        ' Only a CODE_ANNUL value of "1" prints "Annulé"; any other value leaves the label empty.
        lblCodeAnnul_Value.Text = IIf(TransformeCStr(viewDataView(intCompteurLigne)("CODE_ANNUL"), False, True) = "1", "Annulé", "").ToString

        ' A null date prints as an empty label instead of being formatted.
        If viewDataView(intCompteurLigne)("DATE_TRANS") Is DBNull.Value Then
            lblDateTransaction_Value.Text = ""
        Else
            lblDateTransaction_Value.Text = Format(viewDataView(intCompteurLigne)("DATE_TRANS"), "dd/MM/yyyy")
        End If

        If viewDataView(intCompteurLigne)("DATE_COMPL") Is DBNull.Value Then
            lblDateComp_Value.Text = ""
        Else
            lblDateComp_Value.Text = Format(viewDataView(intCompteurLigne)("DATE_COMPL"), "dd/MM/yyyy")
        End If

        ' Each cheque is formatted with its own decimal count and currency, not the remittance's.
        ' A non-numeric NBDECIMALE_CHEQUE makes Integer.Parse throw.
        lblMontant_Value.Text = FormaterMontant(TransformeCDbl(viewDataView(intCompteurLigne)("CHEQUE_MONTANT"), 0), Integer.Parse(viewDataView(intCompteurLigne)("NBDECIMALE_CHEQUE").ToString)) & " " & viewDataView(intCompteurLigne)("DEVISE_CHEQUE").ToString

    End Sub

#End Region

#Region "Outils"
    ''' <summary>
    ''' Shows or hides the three header bands together so the company, bank account and remitter
    ''' blocks stay in step.
    ''' </summary>
    Private Sub afficheHeaders(ByVal blnAffiche As Boolean)
        GroupHeader.Visible = blnAffiche
        GroupHeaderDom.Visible = blnAffiche
        GroupHeaderRemettant.Visible = blnAffiche
    End Sub

    Private Sub fillHeader()
        ' Advances to the next header row before reading it; past the last row, the Rows indexer
        ' throws.
        intNumeroLigneEntete += 1
        strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete)("SOC_NOM").ToString()
        strSiret = dtEnTete.Rows(intNumeroLigneEntete)("SOC_SIRET").ToString()
        strRib = dtEnTete.Rows(intNumeroLigneEntete)("DOS_RIB").ToString()
        strMontantTotal = dtEnTete.Rows(intNumeroLigneEntete)("CHEQUE_MONTANT_TOTAL").ToString
        strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete)("CHEQUE_NOMBRE_TOTAL").ToString
        strTypeRemise = dtEnTete.Rows(intNumeroLigneEntete)("TYPE_REMISE").ToString
        strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete)("REF_REMISE").ToString
        strDevise = dtEnTete.Rows(intNumeroLigneEntete)("DEVISE_REMISE").ToString
        ' A null remittance date is stored as "", which lblDateRemise_BeforePrint then prints as
        ' "-".
        If dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE") Is DBNull.Value Then
            strDateRemise = ""
        Else
            strDateRemise = Format(dtEnTete.Rows(intNumeroLigneEntete)("DATE_REMISE"), "dd/MM/yyyy")
        End If
    End Sub

#End Region

#End Region

#End Region
End Class
