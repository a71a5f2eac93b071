' Builds a printed report from a payment status report file, read either as the pain 213
' (pain.002.001.03) form or, failing that, as the pain 212 (pain.002.001.02) form, with an
' optional SEPAmail protocol status document that takes priority over both. The constructor loads
' the document and, for the SEPAmail case, looks up the matching payment request. The report-level
' BeforePrint then picks one mode and sets how many times each band repeats with no data source.
' Each band's BeforePrint reads the item for its position from a shared counter: DetailSolo and
' DetailStatusReason cover group status and reasons, DetailRemise covers each payment information
' group, and DetailSts covers each status count of the group just printed.
Imports TurboDLL

Partial Public Class XR_REL_InfosComplementaires_ZENMEVEL_Bancaire
    Inherits DevExpress.XtraReports.UI.XtraReport

    Dim strNomFichier As String = ""

    ''' <summary>
    ''' Default currency label; a CCYS entry in a group's additional info overwrites it, and the new
    ''' value stays for every later group and status line.
    ''' </summary>
    Dim strDevise As String = "EUR"
    ''' <summary>
    ''' Decimal count used for amounts; DetailRemise recomputes it from each group's control sum and
    ''' DetailSts reuses it, and it keeps its last value when a sum has no fractional part.
    ''' </summary>
    Dim decimales As Integer = 2

    ''' <summary>
    ''' Index into the group-level reason collection; DetailSolo resets it and each
    ''' DetailStatusReason pass advances it by one.
    ''' </summary>
    Dim intCompteurRaison As Integer = 0 'variable utilis pour rcuprer la bonne raison dans la boucle
    Dim intCompteurLibelleCompl As Integer = 0 'variable utilis pour rcuprer le bon libell  dans la boucle

    ''' <summary>
    ''' Index of the next payment information group; DetailRemise reads then increments it, so
    ''' during that group's DetailSts passes it is one ahead of the current group.
    ''' </summary>
    Dim intCompteurRemise As Integer = 0
    ''' <summary>
    ''' Index into the current group's per-status counts; DetailRemise sets it to 0 and each
    ''' DetailSts pass advances it.
    ''' </summary>
    Dim intCompteurStatusRemise As Integer = 0

    ''' <summary>
    ''' Records which source the payment request lookups found the order in; only the RUBIS value
    ''' changes behaviour, by loading TabDrvDRE and sizing the info band from it.
    ''' </summary>
    Private SMRTrouveDepuis As SEPAmailRUBIS.enumTypeSMRACK = SEPAmailRUBIS.enumTypeSMRACK.Indetermine
    Private blnPremierpassage As Object = False

    ''' <summary>
    ''' Passing a SEPAmail protocol status document switches every band to the SEPAmail
    ''' presentation; without one the layout follows whichever pain form the file parsed as.
    ''' </summary>
    Public Sub New(ByVal strNomFichierPP As String, Optional ByVal docPSRProtocolaireSMRPP As TurboDLL.pain_002_001_03.Document = Nothing)
        MyBase.New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            'ajout des fichiers  afficher dans le rapport
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                'Traduction dans une autre langue : on stoppe l'excution pour le mode designer
                Exit Sub
            End If

            ' Kept for the file name shown in the header and for the format checks below.
            strNomFichier = strNomFichierPP

            ' The 213 form is tried first and the 212 form only if that check fails; when both
            ' fail the constructor throws, naming the class from the text after the last dot of
            ' Me.ToString.
            If Releves.IsPain213(strNomFichier, doc213) = False Then
                If Releves.IsPain212(strNomFichier, doc212) = False Then
                    Throw New Exception("Type de fichier inconnu dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
                End If
            End If

            docPSRProtocolaireSMR = docPSRProtocolaireSMRPP

            If docPSRProtocolaireSMR IsNot Nothing Then
                ' The original message id is searched first as an EBICS order id, then as a
                ' missive id; both calls receive SMRTrouveDepuis, which is tested just below.
                drvDRE = TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromOrderIDEBICS(docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId, SMRTrouveDepuis) 'l'ordre est issues d'EBICS
                'Tentative d'obtenir des infos cot Client en recherchant avec l'ID Message (missive origine ou statut initial peuvent porter tre cette valeur)
                If drvDRE Is Nothing Then drvDRE = TurboDLL.SEPAmailRUBIS.SMRGetDemandeReglementFromMissiveId(docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId, SMRTrouveDepuis) 'demande directe via SEPAmail, RUBIS, ou via EBICS depuis autre
                If SMRTrouveDepuis = SEPAmailRUBIS.enumTypeSMRACK.RUBIS Then
                    ' The RUBIS branch reads REDRE_NUM from drvDRE, so it needs one of the two
                    ' lookups to have returned a row; the matching rows become TabDrvDRE, whose
                    ' length later sets the info row count.
                    TabDrvDRE = TurboDLL.BaseDeDonnees.RecupererDonneesTabDataRowMemoire({CStr(drvDRE.Item("REDRE_NUM"))}, {"REDRE_NUM"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
                End If
            End If

            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            'APPEL FONCTION POUR TRAITER LES CONTROLES A TRADUIRE DANS L'ETAT
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch exp As Exception
            Throw exp
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        'sender is a primative type...
        '===> se conformer au mode d'emploi de l'aide pour conserver le Handles et se passer de l'ajout de l'vnement dans le designer

        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' Only the file name is printed, without its folder.
        Me.lblFichierAnalyse_Value.Text = System.IO.Path.GetFileName(strNomFichier)
        FillHeader()

        ' Modes are chosen in priority order: the SEPAmail document, then the 213 form, then the
        ' 212 form, so exactly one branch configures the bands.
        If docPSRProtocolaireSMR IsNot Nothing Then
            ' In SEPAmail mode the per-group and main detail bands print nothing, and only the
            ' info band stays visible.
            DetailReport.Visible = False
            DetailRemise.PrintOnEmptyDataSource = False
            DetailRemise.RepeatCountOnEmptyDataSource = 0
            DetailReportInfoCompl.Visible = True
            Detail.RepeatCountOnEmptyDataSource = 0
            Detail.PrintOnEmptyDataSource = False
        ElseIf doc213 IsNot Nothing Then
            If doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts IsNot Nothing Then 'dans certains cas il y a un Status en dbut de fichier
                DetailReportSolo.Visible = True
            End If
            ' DetailRemise repeats once per payment information group, e.g. 3 groups give 3
            ' passes, and prints nothing at all when there are none.
            DetailRemise.PrintOnEmptyDataSource = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0
            DetailRemise.RepeatCountOnEmptyDataSource = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count

            ' With no group-level status block, Detail repeats once per payment information group;
            ' with one it prints a single time.
            Detail.RepeatCountOnEmptyDataSource = If(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts Is Nothing, doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count, 1)
            Detail.PrintOnEmptyDataSource = True
        ElseIf doc212 IsNot Nothing Then
            Me.DetailReportSolo.Visible = True
            Me.DetailReport.Visible = False
            ' For the 212 form, DetailRemise's repeat count comes from the group's reason
            ' collection instead of from payment groups.
            DetailRemise.PrintOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0
            DetailRemise.RepeatCountOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count

            Detail.RepeatCountOnEmptyDataSource = 1
            Detail.PrintOnEmptyDataSource = True
        End If
    End Sub

#Region "fichier 213"

    Private Sub DetailRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailRemise.BeforePrint
        'sender is a primative type...
        '===> se conformer au mode d'emploi de l'aide pour conserver le Handles et se passer de l'ajout de l'vnement dans le designer
        Dim OrgnlPmtInfAndSts As TurboDLL.pain_002_001_03.OriginalPaymentInformation1

        ' Picks the group for this pass by the shared counter; this stays in range only while
        ' DetailRemise's repeat count equals the collection size set in Me_BeforePrint.
        OrgnlPmtInfAndSts = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(intCompteurRemise)

        'traitement sur l'entte fichier pain 008
        Me.lblNumRemise.Text = "Remise N°" & (intCompteurRemise + 1)
        ' The band's controls are reused between passes, so every value is reset to "-" first to
        ' keep the previous group's data from showing through.
        Me.date_Value.Text = "-"
        Me.Soc_Value.Text = "-"
        Me.Cpt_Value.Text = "-"
        Me.lblStatusRemise_Value.Text = "-"
        Me.InfCompl_Value.Text = "-"
        Me.lblReferenceRemise_Value.Text = "-"

        Dim dblMontantTotal As Double = 0
        Me.lblReferenceRemise_Value.Text = OrgnlPmtInfAndSts.OrgnlPmtInfId

        If OrgnlPmtInfAndSts.objPmtInfStsSpecified = True Then
            ' The status text only appears when the document flags the status as specified; status
            ' value 3 is drawn red and any other value black.
            Me.lblStatusRemise_Value.Text = TransactionGroupCodeToString(OrgnlPmtInfAndSts.PmtInfSts, "Remise", True, False)
            If OrgnlPmtInfAndSts.PmtInfSts = 3 Then
                Me.lblStatusRemise_Value.ForeColor = Color.Red
            Else
                Me.lblStatusRemise_Value.ForeColor = Color.Black
            End If
        End If

        If OrgnlPmtInfAndSts.objStsRsnInfCollection.Count > 0 Then
            Dim strCodeAverifier As String = "-"
            Dim strWarning As String = ""
            ' Only the first status reason is examined, and its standard code wins over the
            ' proprietary one.
            If OrgnlPmtInfAndSts.objStsRsnInfCollection(0).Rsn.Cd <> "" Then
                strCodeAverifier = OrgnlPmtInfAndSts.objStsRsnInfCollection(0).Rsn.Cd
            ElseIf OrgnlPmtInfAndSts.objStsRsnInfCollection(0).Rsn.Prtry <> "" Then   'code propritaire (#74615)
                strCodeAverifier = OrgnlPmtInfAndSts.objStsRsnInfCollection(0).Rsn.Prtry
            End If
            ' These are substring matches, so a code that merely contains one of these values also
            ' raises the warning; the last value asks to resend the whole file instead of the
            ' group.
            If strCodeAverifier.Contains("05E997") Then
                strWarning = "Vous devez impérativement ré-émettre la totalité de la remise "
            ElseIf strCodeAverifier.Contains("05E998") Then
                strWarning = "Vous devez impérativement ré-émettre la totalité de la remise "
            ElseIf strCodeAverifier.Contains("05E999") Then
                strWarning = "Vous devez impérativement ré-émettre la totalité du fichier "
            End If
            'Travail sur le recodage (#65440)
            If strCodeAverifier.StartsWith("SYNT") Then 'Le Code commence par 'SYNT''
                strCodeAverifier = "Erreur de Syntaxe"
            End If

            If strCodeAverifier <> "" Then
                Me.InfCompl_Value.Text = strCodeAverifier
                Me.lblRemRaison.Visible = True
                'Ajout du warning sur les codes 05E997 05E998 05E999
                If strWarning <> "" Then
                    ' Visibility is set both ways because the warning label is reused for the next
                    ' group.
                    Me.warning.Visible = True
                    Me.warning.Text = strWarning
                Else
                    Me.warning.Visible = False
                End If
            Else
                Me.lblRemRaison.Visible = False
                Me.lblRemRaison.ForeColor = Color.Black
            End If

            Dim StsRsnInf1DateValue As String
            Dim strStatusIsDate As Boolean
            Dim strAdditional As String
            Dim strStatusRemise As String = ""


            Dim NarrativeValueTransforme As String
            Dim dblStatusMontant As Double
            Dim strStatusMontant As String

            Me.date_Value.Text = "-"
            Me.Soc_Value.Text = "-"
            Me.Cpt_Value.Text = "-"

            ' Placeholders for the total and count; the fields below replace them when present.
            Me.StrMontantTotal.Text = "-"
            Me.strNbTotal.Text = "-"
            If OrgnlPmtInfAndSts.objStsRsnInfCollection(0).objAddtlInfCollection.Count > 0 Then
                strStatusIsDate = False
                ' Each additional info entry is a four-letter tag plus a space and a value, e.g.
                ' "NAME X" puts X in the company field; entries with unknown tags are ignored.
                For Each strAdditional In OrgnlPmtInfAndSts.objStsRsnInfCollection(0).objAddtlInfCollection
                    If strAdditional.StartsWith("ACCT") Then Me.Cpt_Value.Text = General.GeneralFormaterIbanBban(strAdditional.Replace("ACCT ", "").ToUpper, 1, "")       'lblNumCompte
                    If strAdditional.StartsWith("NAME") Then Me.Soc_Value.Text = strAdditional.Replace("NAME ", "") 'lblNomRaisonSociale
                    If strAdditional.StartsWith("DATE") Then
                        'lblDate
                        StsRsnInf1DateValue = strAdditional.Replace("DATE ", "")

                        Dim strformat As String = "yyyy-MM-dd"
                        Dim dtdate As DateTime

                        ' The date is only shown when it parses exactly as yyyy-MM-dd, and is then
                        ' written in the current culture's short date form; otherwise "-" stays.
                        If DateTime.TryParseExact(StsRsnInf1DateValue, strformat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtdate) Then
                            Me.date_Value.Text = dtdate.ToShortDateString
                        End If
                    End If
                    If strAdditional.StartsWith("NARR") Then 'Status Montant
                        NarrativeValueTransforme = strAdditional.Replace("NARR ", "")
                        If NarrativeValueTransforme <> "" Then

                            ' The dot becomes a comma before parsing, so whether e.g. "12.50"
                            ' counts as a number depends on the current culture's separators.
                            strStatusMontant = NarrativeValueTransforme.Replace(".", ",")
                            strStatusIsDate = Double.TryParse(strStatusMontant, dblStatusMontant)

                        End If
                        ' Text that does not parse as an amount is appended to the reason field; a
                        ' parsed value is stored in dblMontantTotal, which the control sum then
                        ' replaces further down.
                        If strStatusIsDate = False Then
                            Me.InfCompl_Value.Text = Me.InfCompl_Value.Text & " " & strAdditional.Replace("NARR ", "")
                        Else
                            dblMontantTotal = dblStatusMontant
                        End If
                    End If
                    If strAdditional.StartsWith("CCYS") Then
                        strStatusRemise = strAdditional.Replace("CCYS ", "") 'devise
                        strDevise = strStatusRemise
                    End If
                Next
            End If
        End If


        If Not OrgnlPmtInfAndSts.OrgnlNbOfTxs Is Nothing Then
            ' Integer.Parse strips leading zeros and throws on non-numeric text; "1" gives "1
            ' opération" and "4" gives "4  opérations".
            Me.strNbTotal.Text = Integer.Parse(OrgnlPmtInfAndSts.OrgnlNbOfTxs) & "  opération"
            If Integer.Parse(OrgnlPmtInfAndSts.OrgnlNbOfTxs) > 1 Then
                Me.strNbTotal.Text = Me.strNbTotal.Text + "s"
            End If
        End If

        ' The displayed total always comes from the group's control sum, whatever the NARR entries
        ' held.
        dblMontantTotal = Convert.ToDouble(OrgnlPmtInfAndSts.OrgnlCtrlSum)

        ' The decimal count is read from the default string form of the sum, using the comma or
        ' the dot: 1234.5 gives 1 digit, while 100 has neither separator and keeps the previous
        ' value.
        If InStr(dblMontantTotal.ToString, ",") <> 0 Then
            decimales = dblMontantTotal.ToString.Split(",")(1).Length
        ElseIf InStr(dblMontantTotal.ToString, ".") <> 0 Then
            decimales = dblMontantTotal.ToString.Split(".")(1).Length
        End If
        Me.StrMontantTotal.Text = TurboDLL.General.FormaterMontant(dblMontantTotal, decimales) & " " & strDevise

        ' Sizes the nested status-count band to this group: one DetailSts pass per entry, with the
        ' band hidden when the collection is empty.
        Me.DetailReportSts.PrintOnEmptyDataSource = OrgnlPmtInfAndSts.NbOfTxsPerStsCollection.Count > 0
        Me.DetailSts.RepeatCountOnEmptyDataSource = OrgnlPmtInfAndSts.NbOfTxsPerStsCollection.Count
        Me.DetailSts.Visible = OrgnlPmtInfAndSts.NbOfTxsPerStsCollection.Count > 0
        intCompteurStatusRemise = 0


        ' The transaction band is sized and shown the same way, from this group's transaction
        ' collection.
        Me.DetailTransactions.PrintOnEmptyDataSource = OrgnlPmtInfAndSts.TxInfAndStsCollection.Count > 0
        Me.DetailTx.RepeatCountOnEmptyDataSource = OrgnlPmtInfAndSts.TxInfAndStsCollection.Count
        Me.DetailTx.Visible = OrgnlPmtInfAndSts.TxInfAndStsCollection.Count > 0


        OrgnlPmtInfAndSts = Nothing
        ' The counter moves past this group only after its nested bands are configured; DetailSts
        ' therefore reads index intCompteurRemise - 1.
        intCompteurRemise += 1
        intCompteurStatusRemise = 0
    End Sub

    Private Sub DetailSts_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSts.BeforePrint
        'sender is a primative type...
        '===> se conformer au mode d'emploi de l'aide pour conserver le Handles et se passer de l'ajout de l'vnement dans le designer

        If doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0 Then

            Dim NumberOfTransactionsPerStatus3Var As TurboDLL.pain_002_001_03.NumberOfTransactionsPerStatus3
            ' Example: while the second group prints, intCompteurRemise is 2, so entry
            ' intCompteurStatusRemise of group index 1 is read.
            NumberOfTransactionsPerStatus3Var = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(intCompteurRemise - 1).NbOfTxsPerStsCollection(intCompteurStatusRemise)

            Me.strMontant.Text = TurboDLL.General.FormaterMontant(NumberOfTransactionsPerStatus3Var.DtldCtrlSum, decimales) & " " & strDevise
            ' The count uses Integer.Parse, so a non-numeric count throws here; above 1 the label
            ' and the status wording switch to their plural forms.
            Me.strNBOpe.Text = Integer.Parse(NumberOfTransactionsPerStatus3Var.DtldNbOfTxs) & " opération"
            If Integer.Parse(NumberOfTransactionsPerStatus3Var.DtldNbOfTxs) > 1 Then
                Me.strNBOpe.Text = Me.strNBOpe.Text + "s"
                Me.strType.Text = TransactionGroupCodeToString(NumberOfTransactionsPerStatus3Var.DtldSts, "Ordres", False, True)
            Else
                Me.strType.Text = TransactionGroupCodeToString(NumberOfTransactionsPerStatus3Var.DtldSts, "Ordre", False, False)
            End If
            ' Status value 1 turns the whole line red, and any other value resets it to black
            ' because the controls are reused.
            If NumberOfTransactionsPerStatus3Var.DtldSts = 1 Then
                Me.strType.ForeColor = Color.Red
                Me.strMontant.ForeColor = Color.Red
                Me.strNBOpe.ForeColor = Color.Red
            Else
                Me.strType.ForeColor = Color.Black
                Me.strMontant.ForeColor = Color.Black
                Me.strNBOpe.ForeColor = Color.Black
            End If
            'Exemple SDD : dans le fichier en entre on avait un ACK pour une remise avec la balise StsCollection marque avec NbOfTx 0 ==> on doit supprimer la ligne du rsultat final (voir avec un exemple ACK SDD)
            If Integer.Parse(NumberOfTransactionsPerStatus3Var.DtldNbOfTxs) = 0 Then
                ' A status entry with a zero count is kept in the band but its three fields are
                ' hidden, so no empty line is shown.
                Me.strType.Visible = False
                Me.strMontant.Visible = False
                Me.strNBOpe.Visible = False
            Else
                Me.strType.Visible = True
                Me.strMontant.Visible = True
                Me.strNBOpe.Visible = True
            End If
            NumberOfTransactionsPerStatus3Var = Nothing
        End If

        ' Advances even when the document has no groups, so the counter always matches the number
        ' of passes made.
        intCompteurStatusRemise += 1

    End Sub

    Private Sub DetailSolo_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSolo.BeforePrint
        'sender is a primative type...
        '===> se conformer au mode d'emploi de l'aide pour conserver le Handles et se passer de l'ajout de l'vnement dans le designer
        If docPSRProtocolaireSMR IsNot Nothing Then 'SEPAmail ACK RECAP (issus de EBICS ou manuel)
            ' SEPAmail mode shows the original message id and, when specified, the group status as
            ' text.
            lblRefOrigine_Value.Text = docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId
            If docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.objGrpStsSpecified Then
                lblStatus_Value.Text = TransactionGroupCodeToString(docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts, "Ordre", False, False)
                lblStatus_Value.Visible = True
            Else
                lblStatus_Value.Visible = False
            End If

            If docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0 AndAlso docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection.Count > 0 Then
                'On affiche le message issu de la prise en charge par EBICS (ACK/ URSTATUS / ESTATUS / VU / VOP)...
                If docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection(0).ToLower = "dre non-repondue" Then
                    'Pas de commentaire supplmentaire ==> par dfaut affichera 'Non prise en charge'
                    'Par contre, il se peut que la DRE ait expire => Le signaler
                    lblStatus_Value.Text = "Demande de règlement expirée"
                Else
                    lblStatus_Value.Text += $" : {TurboDLL.General.TransformeCStr(docPSRProtocolaireSMR.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection(0), False, True)}"
                End If
            End If

            ' In SEPAmail mode the reason and info bands are each forced to a single pass, since
            ' their content is fixed text.
            DetailReportStatusReason.PrintOnEmptyDataSource = True
            DetailStatusReason.RepeatCountOnEmptyDataSource = 1

            DetailInfoCompl.RepeatCountOnEmptyDataSource = 1
            DetailInfoCompl.PrintOnEmptyDataSource = True



        ElseIf doc213 IsNot Nothing Then
            Me.lblRefOrigine_Value.Text = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId
            ' Shows the file type derived from the original message name followed by the raw
            ' message name.
            Me.lblTypeOrigine_Value.Text = getTypeFichierByMsgNm(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgNmId).ToString & " - " & doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgNmId
            Me.DCreation.Text = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlCreDtTm
            If doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.objGrpStsSpecified Then
                Me.lblStatus_Value.Text = TransactionGroupCodeToString(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts, "Ordre", False, False)
                Me.lblStatus_Value.Visible = True
                Me.lblStatus.Visible = True
            Else
                Me.lblStatus_Value.Text = ""
                Me.lblStatus_Value.Visible = False
                Me.lblStatus.Visible = False
            End If

            If doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.objOrgnlCtrlSumSpecified Then
                ' The decimal count for the control sum is taken from the sum's own string form.
                Me.strDetailFichier.Text = "Somme de contrôle: " & TurboDLL.General.FormaterMontant(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlCtrlSum, GetNbDecimales(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlCtrlSum.ToString))
            End If

            Dim intNombreOperations As Integer = 0

            If doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.NbOfTxsPerStsCollection.Count > 0 Then
                ' The count from the first status-count entry is used unless OrgnlNbOfTxs is
                ' present, which takes over; a failed TryParse sets the count to 0 and the suffix
                ' is left off.
                Integer.TryParse(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.NbOfTxsPerStsCollection(0).DtldNbOfTxs, intNombreOperations)
            End If

            If doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlNbOfTxs IsNot Nothing Then
                Integer.TryParse(doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlNbOfTxs, intNombreOperations)
            End If

            If intNombreOperations > 0 Then

                ' Example: 3 operations append " (3 opérations)", while 1 appends " (1
                ' opération)".
                Me.strDetailFichier.Text &= " (" & intNombreOperations & " opération"

                If intNombreOperations > 1 Then
                    Me.strDetailFichier.Text &= "s)"
                Else
                    Me.strDetailFichier.Text &= ")"
                End If
            End If

            ' One DetailStatusReason pass per group-level reason, and the reason counter starts
            ' again at the first entry.
            DetailReportStatusReason.PrintOnEmptyDataSource = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0
            DetailStatusReason.RepeatCountOnEmptyDataSource = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection.Count
            intCompteurRaison = 0
        ElseIf doc212 IsNot Nothing Then
            ' For the 212 form the reference label is renamed and only the id, message name and
            ' group status are filled in.
            Me.lblRefOrigine.Text = "Order ID :"
            Me.lblRefOrigine_Value.Text = doc212.pain_002_001_02.OrgnlGrpInfAndSts.OrgnlMsgId
            Me.lblTypeOrigine_Value.Text = doc212.pain_002_001_02.OrgnlGrpInfAndSts.OrgnlMsgNmId
            Me.lblStatus_Value.Text = TransactionGroupCodeToString(doc212.pain_002_001_02.OrgnlGrpInfAndSts.GrpSts, "Ordre", False, False)
            DetailReportStatusReason.PrintOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0
            DetailStatusReason.RepeatCountOnEmptyDataSource = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count
            intCompteurRaison = 0
        End If
    End Sub

    Private Sub DetailStatusReason_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailStatusReason.BeforePrint
        'sender is a primative type...
        '===> se conformer au mode d'emploi de l'aide pour conserver le Handles et se passer de l'ajout de l'vnement dans le designer
        If docPSRProtocolaireSMR IsNot Nothing Then
            'Si ACK SEPAmail, afficher ceci en prioritaire
            lblCodeRaison_Value.Text = "Payment Status Report Protocolaire SEPAmail"

            ' In SEPAmail mode the RUBIS source gives one info row per payment request row loaded
            ' in the constructor; every other source gives one row.
            DetailReportInfoCompl.PrintOnEmptyDataSource = True
            If SMRTrouveDepuis = SEPAmailRUBIS.enumTypeSMRACK.RUBIS Then
                DetailInfoCompl.RepeatCountOnEmptyDataSource = TabDrvDRE.Length
            Else
                DetailInfoCompl.RepeatCountOnEmptyDataSource = 1
            End If

        ElseIf doc213 IsNot Nothing Then
            Dim itm1 As TurboDLL.pain_002_001_03.StatusReasonInformation8
            ' Reads the reason at the shared counter, which DetailSolo reset to 0 before the first
            ' pass.
            itm1 = doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(intCompteurRaison)

            Dim strCodeAverifier As String = "-"
            Dim strRaison As String

            ' The standard code wins over the proprietary one; with neither the code shows "-",
            ' and SYNT codes become the generic syntax text.
            If itm1.Rsn.objCd <> "" Then
                strCodeAverifier = itm1.Rsn.objCd
            ElseIf itm1.Rsn.objPrtry <> "" Then   'code propritaire (#74615)
                strCodeAverifier = itm1.Rsn.objPrtry
            Else
                strCodeAverifier = "-"
            End If

            'Travail sur le recodage (#65440)
            If strCodeAverifier.StartsWith("SYNT") Then    'Le Code commence par 'SYNT'
                strCodeAverifier = "Erreur de Syntaxe"
            End If

            If strCodeAverifier <> "" Then
                Me.lblCodeRaison_Value.Text = strCodeAverifier
                Me.lblRemRaison.Visible = True
            Else
                Me.lblRemRaison.Visible = False
            End If

            Dim addtlInfCollection1 As TurboDLL.pain_002_001_03.AddtlInfCollection
            addtlInfCollection1 = New TurboDLL.pain_002_001_03.AddtlInfCollection

            ' Strips the "NARR " prefix from each additional info line and writes the new
            ' collection back into the document, so later bands read the text without the tag;
            ' repeating this leaves the text unchanged.
            For Each strRaison In itm1.AddtlInfCollection
                strRaison = strRaison.Replace("NARR ", "")
                addtlInfCollection1.Add(strRaison)
            Next

            doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(intCompteurRaison).AddtlInfCollection = addtlInfCollection1

            ' The info band gets one pass per additional info line of this reason.
            DetailReportInfoCompl.PrintOnEmptyDataSource = itm1.AddtlInfCollection.Count > 0
            DetailInfoCompl.RepeatCountOnEmptyDataSource = itm1.AddtlInfCollection.Count

            'Masquer la section Status Report si aucune remise dans le fichier
            DetailTransactions.Visible = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0
            DetailReportSts.Visible = doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0
            itm1 = Nothing
        ElseIf doc212 IsNot Nothing Then
            Dim itm1 As TurboDLL.pain_002_001_02.StatusReasonInformation1
            itm1 = doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection(intCompteurRaison)

            ' The 212 reason code goes through the same code-to-text conversion as the statuses.
            Me.lblCodeRaison_Value.Text = TransactionGroupCodeToString(itm1.StsRsn.Cd, "Ordre", False, False)

            DetailReportInfoCompl.PrintOnEmptyDataSource = itm1.AddtlStsRsnInfCollection.Count > 0
            DetailInfoCompl.RepeatCountOnEmptyDataSource = itm1.AddtlStsRsnInfCollection.Count
            itm1 = Nothing
        End If

        ' Moves on to the next reason and restarts the info line counter, so each reason's info
        ' lines are read from the first.
        intCompteurRaison += 1


        '=> rinitialisation du compteur
        intCompteurLibelleCompl = 0

    End Sub
#End Region

End Class
