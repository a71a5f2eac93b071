' Prints a bank remittance slip for international or European transfers, or MT101 orders, using a
' DevExpress report whose bands are filled by code rather than by data binding. The constructor
' splits one DataTable into transfer rows and recap rows, keeps the header values it is given, and
' totals counts and amounts from the recap rows. Before printing, the report resets the shared row
' cursor intCompteurLigne, sets up either the simplified or the full layout, and fills the
' headers. Each detail band then moves the cursor forward and reads its row by index. When REV_NUM
' changes between rows, it shows a page break and refills the headers for the next remittance.
Imports TurboDLL

Partial Public Class XR_VIRINT_RemiseVirements
    Inherits DevExpress.XtraReports.UI.XtraReport
    '=== Légende Variable : str = String ; int = Integer ; bln = Boolean ; cur or mon = Currency ; dtm = Date ; dbl =Double

    ' Déclaration des variables propres à cet état
    Private strNom_Soc As String = ""
    Private strAgence As String = ""
    Private strFax As String = ""
    Private strNo_emetteur As String = ""
    Private strContact As String = ""
    Private strTelContact As String = ""
    Private strFaxContact As String = ""

    Private intMontantTotal As Long = 0
    Private intNombreTotal As Integer = 0
    Private intNombreDevise As Integer = 0
    Private strReferenceRemise As String = ""

    Private strDate As String = ""
    Private strIban As String = ""
    Private strSiret As String = ""
    Private strBanque As String = ""
    Private strDevise As String = ""

    Private strBanqueRFT As String = ""
    Private strIbanRFT As String = ""
    Private strDeviseRFT As String = ""

    ''' <summary>
    ''' Index of the last transfer row printed in viewDataView. It starts at -1 so the first
    ''' increment reads row 0, and fillGroupHeader looks ahead at index intCompteurLigne + 1.
    ''' </summary>
    Private intCompteurLigne As Integer = -1
    ''' <summary>
    ''' Stays True unless two consecutive recap rows have different REV_NUM values. It then switches
    ''' the report to one header block and page break per remittance.
    ''' </summary>
    Private blnMultiDevise As Boolean = True
    ''' <summary>
    ''' Height of one line of the currency header, taken from the label only once, so that resizing
    ''' it on later calls does not compound.
    ''' </summary>
    Private intHauteurLigneDevise As Integer = -1
    Private strLastRefRemise As String = ""
    '==========================================================================================

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNom_SocPP As String, ByVal strSiretPP As String, ByVal strAgencePP As String, ByVal strIbanPP As String, ByVal strFaxPP As String, ByVal strNo_emetteurPP As String, ByVal strContactPP As String, ByVal strTelContactPP As String, ByVal strFaxContactPP As String, ByVal strBanquePP As String, ByVal strDevisePP As String, ByVal strReferenceRemisePP As String, ByVal strBanqueRFTPP As String, ByVal strIbanRFTPP As String, ByVal strDeviseRFTPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()
        Try
            InitializeComponent()
            ' While language administration is running, the constructor stops here and the views
            ' stay unset, so only the translatable layout exists.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            ' Transfer rows carry a VIR_NUM. Rows without one are per-remittance or per-currency
            ' recap lines holding NOMBRE_TOTAL, MONTANT_TOTAL and VIR_MONTANT_PAR_DEVISE.
            viewDataView = New DataView(dTablePP, "Not VIR_NUM Is Null", "", DataViewRowState.CurrentRows)
            viewDataViewRecap = New DataView(dTablePP, "VIR_NUM Is Null", "", DataViewRowState.CurrentRows)

            ' Controle s'il faut afficher les codes bénéficiaires ou pas
            Dim ModuleCurrency As GestionDesFichiersIni.GestionFichierIni
            ' The code-display switch is read from bpeuro.ini in the application folder. Any value
            ' other than "true" (in any case), including the "-1" default, hides the beneficiary
            ' code column.
            ModuleCurrency = New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            Dim strView As String = ModuleCurrency.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1")
            If strView.ToUpper = "TRUE" Then
                lblCodeBeneficiaire.Visible = True
                BENEF_CODE.Visible = True
            Else
                lblCodeBeneficiaire.Visible = False
                BENEF_CODE.Visible = False
            End If
            '==============================================================================================
            ' Nom de la requête associé à la page (sert pour la gestion des droits ADMINISTRATION)
            Me.Name = "XR_VIRINT_RemiseVirements"

            ' Gestion du tri
            Try
                ' The sort expression is built from the caller's column names and directions. If
                ' it fails, a message is shown and the report continues unsorted.
                viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            '==============================================================================================
            '== récupération des paramètres
            '==============================================================================================
            strNom_Soc = strNom_SocPP
            strAgence = strAgencePP
            strIban = strIbanPP
            strFax = strFaxPP
            strNo_emetteur = strNo_emetteurPP
            strContact = strContactPP
            strTelContact = strTelContactPP
            strFaxContact = strFaxContactPP
            strReferenceRemise = strReferenceRemisePP
            strSiret = strSiretPP
            strBanque = strBanquePP
            strDevise = strDevisePP
            strBanqueRFT = strBanqueRFTPP
            strIbanRFT = strIbanRFTPP
            strDeviseRFT = strDeviseRFTPP
            strReferenceRemise = strReferenceRemisePP
            Dim i As Integer
            '== On calcul le montant total de tous les virements
            For i = 0 To viewDataViewRecap.Count - 1
                If i <> 0 Then
                    If viewDataViewRecap(i).Row("REV_NUM").ToString <> viewDataViewRecap(i - 1).Row("REV_NUM").ToString Then
                        blnMultiDevise = False
                    End If
                End If
                intNombreTotal += Integer.Parse(viewDataViewRecap(i).Row("NOMBRE_TOTAL").ToString)
                intMontantTotal += Long.Parse(viewDataViewRecap(i).Row("MONTANT_TOTAL").ToString)
                intNombreDevise += 1
            Next
            '==
            If intNombreTotal <> viewDataView.Count Then
                intNombreTotal = Integer.Parse(viewDataViewRecap(viewDataViewRecap.Count - 1).Row("NOMBRE_TOTAL").ToString)
                intMontantTotal = Long.Parse(viewDataViewRecap(viewDataViewRecap.Count - 1).Row("MONTANT_TOTAL").ToString)
            End If

            '==============================================================================================
            '== nom du produit
            Text21.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the report class name added after the original message, whose final
            ' character is removed.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        '==============================================================================================
        '== date de l'état
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        ' Printing can run more than once, for example for preview then print, so the row cursor
        ' is rewound before any band reads rows.
        intCompteurLigne = -1

        ' In the simplified layout, the transfer detail controls are hidden and only the header
        ' block is printed, once per remittance, each followed by a page break.
        If General.IsEditionSimplifiee() Then
            XrCrossBandBox1.Visible = False
            XrCrossBandBox2.Visible = False
            GroupFooter.Visible = False
            GroupHeaderTitreDetails.Visible = False
            For Each item As DevExpress.XtraReports.UI.XRControl In Details.Controls
                item.Visible = False
            Next
            DetailSautDePage.Visible = True

            Dim intRepeatCountOnEmptyDataSource As Integer = 1

            Detail.PrintOnEmptyDataSource = True

            If blnMultiDevise = False Then
                Dim i As Integer
                ' Sorting on REV_NUM groups each remittance's rows together. This replaces the
                ' caller's sort and allows transitions to be counted. For example, REV_NUM values
                ' A, A, B, C have two transitions, so the band repeats 3 times.
                viewDataView.Sort = "REV_NUM"
                For i = 0 To viewDataView.Count - 2
                    If viewDataView(i)("REV_NUM").ToString <> viewDataView(i + 1)("REV_NUM").ToString Then
                        intRepeatCountOnEmptyDataSource += 1
                    End If
                Next
                Detail.RepeatCountOnEmptyDataSource = intRepeatCountOnEmptyDataSource
            Else
                Detail.RepeatCountOnEmptyDataSource = 1
            End If
        Else
            ' In the full layout, the band prints on an empty source once per transfer.
            ' Details_BeforePrint fetches the matching row by index each time.
            Detail.RepeatCountOnEmptyDataSource = intNombreTotal
            Detail.PrintOnEmptyDataSource = True

        End If

        ' Both MT101 branches give the same title. Outside MT101, the title depends on whether
        ' gintMediaUtilise is 1 or not.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            If General.gintMediaUtilise = 1 Then
                lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de MT101")
            Else
                lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de MT101")
            End If
            lblbln_rft_Intitule.Text = TurboDLL.General.Traduire("Nombre de MT101 :")
        Else
            If General.gintMediaUtilise = 1 Then
                lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de Virements Internationaux ou Européens télétransmis")
            Else
                lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de Virements Internationaux ou Européens magnétiques")
            End If
            lblbln_rft_Intitule.Text = TurboDLL.General.Traduire("Nombre de virements :")
        End If

        fillGroupHeader()

    End Sub

    ''' <summary>
    ''' Copies the stored header values into the labels and shows "-" for blank values. The
    ''' execution date and the per-remittance figures come from the row just after the cursor.
    ''' Called once before printing and again at each remittance change.
    ''' </summary>
    Private Sub fillGroupHeader()
        lblNomSociete_Value.Text = strNom_Soc

        ' Si le contact n'est pas renseigné, on n'affiche pas le groupe qui contient les numéros de téléphone
        If strContact = "" Then
            GroupHeaderContact.Visible = False
        Else
            lblContact_Value.Text = strContact
        End If

        If strTelContact = "" Then
            GroupHeaderTelContact.Visible = False
        Else
            lblTel_Value.Text = strTelContact
        End If

        If strFaxContact = "" Then
            GroupHeaderFaxContact.Visible = False
        Else
            lblFax_Value.Text = strFaxContact
        End If

        If strSiret = "" Then
            lblSiret_Value.Text = "-"
        Else
            lblSiret_Value.Text = strSiret
        End If

        ' Domiciliation shows the agency, or "-" when there is none, followed by the translated
        ' fax number in parentheses when a fax is known.
        If strAgence = "" Then
            lblDomiciliation_Value.Text = "-"
            If strFax <> "" Then
                With lblDomiciliation_Value
                    lblDomiciliation_Value.Text = .Text & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & strFax & ")"
                End With
            End If
        Else
            If strFax <> "" Then
                lblDomiciliation_Value.Text = strAgence
                With lblDomiciliation_Value
                    lblDomiciliation_Value.Text = .Text & " (" & TurboDLL.General.Traduire("N° Fax :") & " " & strFax & ")"
                End With
            Else
                lblDomiciliation_Value.Text = strAgence
            End If
        End If


        If strBanque = "" Then
            lblBanque_Value.Text = "-"
        Else
            lblBanque_Value.Text = strBanque
        End If

        If strIban = "" Then
            lblIban_Value.Text = "-"
        Else
            lblIban_Value.Text = strIban
        End If

        If strDevise = "" Then
            lblDevise_Value.Text = "-"
        Else
            lblDevise_Value.Text = strDevise
        End If

        If strNo_emetteur = "" Then
            lblNo_emetteur.Text = "-"
        Else
            lblNo_emetteur.Text = strNo_emetteur
        End If

        ' Looks ahead at the next unprinted row's execution date, skipping null and Date.MinValue.
        ' strDate keeps the last date found, so a row without a date reuses the previous
        ' remittance's date.
        If (intCompteurLigne < viewDataView.Count - 1) Then
            If viewDataView(intCompteurLigne + 1)("VIR_EXECUTION") IsNot DBNull.Value Then
                If DirectCast(viewDataView(intCompteurLigne + 1)("VIR_EXECUTION"), Date) <> Date.MinValue Then
                    strDate = Format(viewDataView(intCompteurLigne + 1)("VIR_EXECUTION"), "")
                End If
            End If
        End If
        If strDate = "" Then
            lblDateExecution_Value.Text = "-"
        Else
            lblDateExecution_Value.Text = strDate
        End If

        If strReferenceRemise = "" Then
            lblReferenceRemise.Text = "-"
        Else
            lblReferenceRemise.Text = strReferenceRemise
        End If

        lblNombreTotal.Text = intNombreTotal.ToString
        lblMontantTotal.Text = intMontantTotal.ToString

        ' The debit account block is shown only for MT101 and uses the values passed as the RFT
        ' parameters.
        If TurboDLL.General.gstrModuleSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            lblCompteDonneurOrdre.Visible = True
            GroupHeaderCompteADebiter.Visible = True

            lblBanqueCompteADebiter_Value.Text = strBanqueRFT
            lblIBANCompteADebiter_Value.Text = strIbanRFT
            lblDeviseCompteADebiter_Value.Text = strDeviseRFT
        Else
            GroupHeaderCompteADebiter.Visible = False
            lblCompteDonneurOrdre.Visible = False
        End If

        ' On affiche toutes les dévises / montants si ne trié sur la devise
        If blnMultiDevise Then
            Dim i As Integer
            If intHauteurLigneDevise < 0 Then
                intHauteurLigneDevise = lblVIR_DEVISE_ENTETE.Size.Height
            End If
            lblVIR_DEVISE_ENTETE.Size = New System.Drawing.Size(lblVIR_DEVISE_ENTETE.Size.Width, intHauteurLigneDevise * viewDataViewRecap.Count)
            GroupHeaderDevise.Height = lblVIR_DEVISE_ENTETE.Size.Height + 10

            lblVIR_DEVISE_ENTETE.Text = ""
            lblVIR_DEVISE_ENTETE.Multiline = True
            Dim blnPremier As Boolean = True
            For i = 0 To viewDataViewRecap.Count - 1
                If blnPremier = False Then
                    lblVIR_DEVISE_ENTETE.Text = lblVIR_DEVISE_ENTETE.Text & vbLf
                End If
                blnPremier = False
                lblVIR_DEVISE_ENTETE.Text = lblVIR_DEVISE_ENTETE.Text & viewDataViewRecap(i)("VIR_MONTANT_PAR_DEVISE").ToString()
            Next
        Else ' Sinon on n'affiche que la devise/montant de la remise en cours
            ' Finds the recap row for the next remittance and shows its own currency amount, count
            ' and total. These replace the overall totals set just above.
            If intCompteurLigne < viewDataView.Count - 1 Then
                Dim i As Integer
                For i = 0 To viewDataViewRecap.Count - 1
                    If viewDataViewRecap(i).Row("REV_NUM").ToString = viewDataView(intCompteurLigne + 1)("REV_NUM").ToString Then
                        lblVIR_DEVISE_ENTETE.Text = viewDataViewRecap(i)("VIR_MONTANT_PAR_DEVISE").ToString()
                        lblNombreTotal.Text = viewDataViewRecap(i)("NOMBRE_TOTAL").ToString
                        lblMontantTotal.Text = viewDataViewRecap(i)("MONTANT_TOTAL").ToString
                        Exit For
                    End If
                Next
                ' In the simplified layout no detail rows move the cursor, so it skips the
                ' remittance's row count. For example, with 3 rows under A and 2 under B, the
                ' cursor goes from -1 to 2, so the next call reads row 3 (B), then from 2 to 4.
                If General.IsEditionSimplifiee Then
                    intCompteurLigne += CType(lblNombreTotal.Text, Double)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints one transfer per call by moving the shared cursor. It relies on the repeat count set
    ''' in Me_BeforePrint matching the number of rows that can be read.
    ''' </summary>
    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        ' The simplified layout has no transfer lines to fill, so each repetition only refreshes
        ' the header for the next remittance.
        If General.IsEditionSimplifiee Then
            fillGroupHeader()
            Exit Sub
        End If
        intCompteurLigne += 1
        VIR_RS.Text = viewDataView(intCompteurLigne)("VIR_RS").ToString
        BENEF_CODE.Text = viewDataView(intCompteurLigne)("BENEF_CODE").ToString
        ' The IBAN is passed through the shared IBAN/BBAN formatter, with mode 1, before display.
        VIR_IBAN.Text = General.GeneralFormaterIbanBban(viewDataView(intCompteurLigne)("VIR_IBAN").ToString(), 1, "")
        lblVIR_REF_OPE.Text = viewDataView(intCompteurLigne)("VIR_REF_OPE").ToString
        lblVIR_BQE_NOM.Text = viewDataView(intCompteurLigne)("VIR_BQE_NOM").ToString
        lblVIR_FRAIS_TEXT.Text = GetLibelleFrais(viewDataView(intCompteurLigne)("VIR_FRAIS").ToString)
        lblVIR_BQE_BIC.Text = viewDataView(intCompteurLigne)("VIR_BQE_BIC").ToString
        lblVIR_EXECUTION.Text = viewDataView(intCompteurLigne)("VIR_EXECUTION").ToString
        lblVIR_MODE_REG_TEXT.Text = viewDataView(intCompteurLigne)("VIR_MODE_REG_TEXT").ToString
        ' The amount is formatted with the number of decimals stored on the row, which differs by
        ' currency.
        VIR_MONTANT.Text = TurboDLL.General.FormaterMontant(viewDataView(intCompteurLigne)("VIR_MONTANT").ToString, Integer.Parse(viewDataView(intCompteurLigne)("VIR_NBDECIMALE").ToString))
        VIR_MOTIF.Text = viewDataView(intCompteurLigne)("VIR_MOTIF1").ToString & " " & viewDataView(intCompteurLigne)("VIR_MOTIF2").ToString & " " & viewDataView(intCompteurLigne)("VIR_MOTIF3").ToString & " " & viewDataView(intCompteurLigne)("VIR_MOTIF4").ToString

        lblVIR_DEVISE.Text = viewDataView(intCompteurLigne)("VIR_DEVISE").ToString
        lblVIR_ECO.Text = viewDataView(intCompteurLigne)("VIR_ECO").ToString

        ' Gestion du saut de page
        If blnMultiDevise = False Then
            ' The first check keeps the look-ahead index inside the row count. A page break and a
            ' fresh header follow the last row of each remittance except the final one.
            If intCompteurLigne < intNombreTotal - 1 AndAlso _
                viewDataView(intCompteurLigne)("REV_NUM").ToString <> viewDataView(intCompteurLigne + 1)("REV_NUM").ToString Then
                DetailSautDePage.Visible = True
                afficherHeader(True)
                fillGroupHeader()
            Else
                DetailSautDePage.Visible = False
                afficherHeader(False)
            End If
        Else
            DetailSautDePage.Visible = False
            afficherHeader(False)
        End If

    End Sub
    ''' <summary>
    ''' Shows or hides all nine header groups together, so that a remittance header appears only at
    ''' the start of each remittance.
    ''' </summary>
    Public Sub afficherHeader(ByVal blnAfficher As Boolean)
        GroupHeaderCompteADebiter.Visible = blnAfficher
        GroupHeaderContact.Visible = blnAfficher
        GroupHeaderDevise.Visible = blnAfficher
        GroupHeaderDom.Visible = blnAfficher
        GroupHeaderExec.Visible = blnAfficher
        GroupHeaderFaxContact.Visible = blnAfficher
        GroupHeaderNom_Soc.Visible = blnAfficher
        GroupHeaderSiret.Visible = blnAfficher
        GroupHeaderTelContact.Visible = blnAfficher
    End Sub

    ''' <summary>
    ''' Converts a charges code into its display text: 14 is shared (SHA), 13 is paid by the
    ''' beneficiary (BEN), 15 is paid by the issuer (OUR). Any other code returns Nothing.
    ''' </summary>
    Public Function GetLibelleFrais(ByVal CodeFrais As String) As String
        Select Case CodeFrais
            Case "14"
                Return "Emetteur et Bénéficiaire (SHA)"
            Case "13"
                Return "Bénéficiaire (BEN)"
            Case "15"
                Return "Emetteur (OUR)"
        End Select
        Return Nothing
    End Function
End Class
