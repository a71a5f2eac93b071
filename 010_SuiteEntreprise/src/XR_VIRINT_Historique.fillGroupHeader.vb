' Fills the group-header labels of a transfer history report, one remittance at a time. The
' current remittance is the row of dtEnTete at intNumeroLigneEntete, and its transfers come from
' dtDetail and viewDataView. Details_BeforePrint moves intCompteurLigne through viewDataView, and
' DetailSautDePage_BeforePrint is used in the transmission module. When a new remittance starts,
' the index is advanced and viewDataViewRecap is rebuilt from its summary rows (VIR_NUM null).
' Then fillHeader loads the shared string fields, and fillGroupHeader copies them into labels.
' fillHeader must run first, because fillGroupHeader only reads those fields.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules

Partial Public Class XR_VIRINT_Historique
    Inherits DevExpress.XtraReports.UI.XtraReport

    ' Données de la base

    Private Sub fillGroupHeader()
        lblNomSociete_Value.Text = strNom_Soc

        ' Contact details are read from the header row only for outbox sources, and only when the
        ' index lies inside dtEnTete. Otherwise the fields keep their current values, which
        ' fillHeader sets to empty.
        If blnSourceBoiteEnvoi AndAlso Me.intNumeroLigneEntete >= 0 AndAlso Me.intNumeroLigneEntete < Me.dtEnTete.Rows.Count Then
            Me.strContact = TransformeCStr(Me.dtEnTete.Rows(intNumeroLigneEntete)("CTC_NOM"), False, True)
            Me.strTelContact = TransformeCStr(Me.dtEnTete.Rows(intNumeroLigneEntete)("CTC_TEL"), False, True)
            Me.strFaxContact = TransformeCStr(Me.dtEnTete.Rows(intNumeroLigneEntete)("CTC_FAX"), False, True)
        End If

        ' The settings file is read from the application's own directory.
        Dim cIniFile As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        ' The beneficiary code column is always hidden in the transmission module. Elsewhere it
        ' shows in the parapheur module, or when the key reads "TRUE" in any case. The default
        ' "-1" never matches, so a missing key hides it.
        If gstrModuleSelectionne <> ListeModule.ModuleTransmission.ValeurModule Then
            If gstrModuleSelectionne = ListeModule.ModuleParapheur.ValeurModule OrElse _
               cIniFile.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                Me.lblCodeBeneficiaire.Visible = True
                Me.BENEF_CODE.Visible = True
            Else
                Me.lblCodeBeneficiaire.Visible = False
                Me.BENEF_CODE.Visible = False
            End If
        Else
            Me.lblCodeBeneficiaire.Visible = False
            Me.BENEF_CODE.Visible = False
        End If

        ' An empty contact, phone, fax or SIRET hides its whole band. The bank fields below show
        ' "-" instead.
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
            GroupHeaderSiret.Visible = False
        Else
            lblSiret_Value.Text = strSiret
        End If

        ' Domiciliation is the agency, or "-", with an optional fax suffix. For example, agency
        ' "Lyon" with fax "0400" gives "Lyon (N° Fax : 0400)". fillHeader sets strFax to "", so
        ' after it the suffix is not added.
        If strAgence = "" Then
            lblDomiciliation_Value.Text = "-"
            If strFax <> "" Then
                lblDomiciliation_Value.Text &= " (" & Traduire("N° Fax :") & " " & strFax & ")"
            End If
        ElseIf strFax <> "" Then
            lblDomiciliation_Value.Text = strAgence
            lblDomiciliation_Value.Text &= " (" & Traduire("N° Fax :") & " " & strFax & ")"
        Else
            lblDomiciliation_Value.Text = strAgence
        End If

        If strBanque = "" Then
            lblBanque_Value.Text = "-"
        Else
            lblBanque_Value.Text = strBanque
        End If

        ' The account title is appended to the strIban field itself, not only to the label.
        ' fillHeader reloads strIban from DOS_RIB before each later call in this file.
        If Not IsEmpty(strIntituleCompte, True) Then
            strIban = strIban & " (" & strIntituleCompte & ")"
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
            Me.lblNo_emetteur.Text = "-"
        Else
            Me.lblNo_emetteur.Text = strNo_emetteur
        End If

        If strDate = "" Then
            Me.lblDateExecution_Value.Text = "-"
        Else
            Me.lblDateExecution_Value.Text = strDate
        End If

        If strReferenceRemise = "" Then
            Me.lblReferenceRemise.Text = "-"
        Else
            Me.lblReferenceRemise.Text = strReferenceRemise
        End If

        If strNombreTotal = "" Then
            Me.lblNombreTotal.Text = "-"
        Else
            Me.lblNombreTotal.Text = strNombreTotal
        End If

        If strMontantTotal = "" Then
            Me.lblMontantTotal.Text = "-"
        Else
            Me.lblMontantTotal.Text = strMontantTotal
        End If
        ' Stays "-" unless an estimate is computed below.
        Me.lblContreValeurEur.Text = "-"

        ' Calcul du montant global en EUR
        If Not dtEnTete Is Nothing Then
            ' Transfer rows of the current remittance are the detail rows with a non-null VIR_NUM.
            ' Summary rows are excluded.
            Dim lngIdRemise As Integer = TransformeCInt(Me.dtEnTete.Rows(Me.intNumeroLigneEntete).Item("ID_REMISE"), 0D)
            Dim rwVirements() As DataRow = dtDetail.Select("ID_REMISE = " & lngIdRemise & " AND VIR_NUM IS NOT NULL")

            ' The nullable total becomes Nothing on the first failed conversion, and the loop
            ' stops, so no estimate is shown.
            Dim dblGlobalContreValeurEur As Double? = 0
            Dim blnSansChangePourLatranche As Boolean = True
            For Each rwVirement As DataRow In rwVirements
                Dim blnDetailVirementReussie As Boolean = True
                Dim strDevise As String = TransformeCStr(rwVirement("VIR_DEVISE"), gblnEbicsTransformeEnMajuscule, True)
                ' The estimate is shown only if at least one transfer is not in EUR. For example,
                ' 100 EUR plus 50 USD converted to 45 gives 145. Two EUR transfers leave "-".
                If strDevise <> "EUR" Then blnSansChangePourLatranche = False

                Dim decMontantSaisi As Decimal = TransformeCDec(rwVirement("VIR_MONTANT"), 0D)

                Dim dblCVMTEuros As Double = 0
                dblCVMTEuros = TurboDLL.General.getContreValeurMontantEnEuros(decMontantSaisi, strDevise, blnDetailVirementReussie)
                If blnDetailVirementReussie = False Then
                    dblGlobalContreValeurEur = Nothing
                    Exit For
                End If
                dblGlobalContreValeurEur += dblCVMTEuros
            Next

            If dblGlobalContreValeurEur.HasValue AndAlso Not blnSansChangePourLatranche Then
                ' Gives text such as "145.00 EUR (estimation au <today>)". The date is the print
                ' date, not the remittance date.
                Me.lblContreValeurEur.Text = _
                    FormaterMontant(dblGlobalContreValeurEur.ToString, 2) & " EUR (" & Traduire("estimation au") & " "
                Me.lblContreValeurEur.Text &= Date.Now.ToShortDateString() & ")"
            End If
        End If

        ' The debit account block shows in the MT101 module, or for an outbox remittance of type
        ' "MT101 (SWIFT)". AndAlso skips the row lookup when the source is not the outbox.
        If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule OrElse _
           (blnSourceBoiteEnvoi AndAlso dtEnTete.Rows(intNumeroLigneEntete).Item("TYPE_REMISE").ToString() = "MT101 (SWIFT)") Then
            lblCompteDonneurOrdre.Visible = True
            GroupHeaderCompteADebiter.Visible = True
            lblBanqueCompteADebiter_Value.Text = strBanqueRFT
            lblIBANCompteADebiter_Value.Text = strIbanRFT
            lblDeviseCompteADebiter_Value.Text = strDeviseRFT
        Else
            GroupHeaderCompteADebiter.Visible = False
            lblCompteDonneurOrdre.Visible = False
        End If

        ' For outbox sources, an empty currency on the first summary row means the totals are
        ' built per currency from the transfers. Otherwise that row's total is printed.
        ' viewDataViewRecap must hold at least one row here.
        If blnSourceBoiteEnvoi Then
            'Formatage des montants de l'entête dans les differentes devises
            If viewDataViewRecap(0).Item("VIR_DEVISE_ENTETE").ToString() = "" Then
                Dim lngNombreLigneDevise As Integer = 1
                Dim strDevise As String = ""
                Dim intNbDecMontent As Integer = 0
                Dim blnPremiereDevise As Boolean = True
                Dim dblMontant As Double = 0
                Dim strMontantDev As String = ""

                ' Sorting by currency puts equal currencies next to each other, so the loop works
                ' as a running group-by. Each change of currency writes out the previous total.
                ' For example, USD 10, EUR 5 and EUR 7 give "12 EUR" then "10 USD", on two lines.
                Dim rwVirements() As DataRow = viewDataView.Table.Select("Not VIR_NUM Is Null AND ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString(), "VIR_DEVISE ASC")
                For Each rwVirement As DataRow In rwVirements
                    ' An empty strDevise marks the first row. The decimal count is taken from the
                    ' first row of each currency.
                    If strDevise = "" Then
                        strDevise = rwVirement.Item("VIR_DEVISE").ToString()
                        intNbDecMontent = Integer.Parse(rwVirement.Item("VIR_NBDECIMALE").ToString())
                        dblMontant = rwVirement.Item("VIR_MONTANT")
                    Else
                        If strDevise <> rwVirement.Item("VIR_DEVISE").ToString() Then
                            lngNombreLigneDevise += 1
                            If Not blnPremiereDevise Then strMontantDev &= ControlChars.CrLf
                            blnPremiereDevise = False
                            strMontantDev &= FormaterMontant(dblMontant, intNbDecMontent) & " " & strDevise
                            strDevise = rwVirement.Item("VIR_DEVISE")
                            intNbDecMontent = Integer.Parse(rwVirement.Item("VIR_NBDECIMALE").ToString())
                            dblMontant = rwVirement.Item("VIR_MONTANT")
                        Else
                            dblMontant += rwVirement.Item("VIR_MONTANT")
                        End If
                    End If
                Next
                ' Writes out the last group. With no transfer rows, it adds a zero amount with an
                ' empty currency code.
                If Not blnPremiereDevise Then strMontantDev &= ControlChars.CrLf
                strMontantDev &= FormaterMontant(dblMontant, intNbDecMontent) & " " & strDevise
                ' Each currency line gets a height of 15, and the band is 10 taller than the
                ' label. Two lines give 30 and 40.
                Me.lblVIR_DEVISE_ENTETE.Size = New Size(Me.lblVIR_DEVISE_ENTETE.Size.Width, 15 * lngNombreLigneDevise)
                Me.GroupHeaderDevise.Height = Me.lblVIR_DEVISE_ENTETE.Size.Height + 10
                Me.lblVIR_DEVISE_ENTETE.Text = ""
                Me.lblVIR_DEVISE_ENTETE.Multiline = True
                Me.lblVIR_DEVISE_ENTETE.Text &= strMontantDev
            Else
                ' A single total keeps the label's current height.
                Me.GroupHeaderDevise.Height = Me.lblVIR_DEVISE_ENTETE.Size.Height + 10
                Me.lblVIR_DEVISE_ENTETE.Text = ""
                Me.lblVIR_DEVISE_ENTETE.Text &= FormaterMontant(viewDataViewRecap(0).Item("VIR_MONTANT_ENTETE").ToString(), Integer.Parse(viewDataViewRecap(0).Item("VIR_NBDECIMALE").ToString())) & " " & viewDataViewRecap(0).Item("VIR_DEVISE_ENTETE").ToString()
            End If
        Else
            'Formatage des montants de l'entête dans les differentes devises
            Me.lblVIR_DEVISE_ENTETE.Size = New Size(Me.lblVIR_DEVISE_ENTETE.Size.Width, 15 * viewDataViewRecap.Count)
            ' Outside the outbox, one line is printed per summary row, and the height was set to
            ' 15 per row. Three currencies give a label of 45 and a band of 55.
            Me.GroupHeaderDevise.Height = Me.lblVIR_DEVISE_ENTETE.Size.Height + 10
            Me.lblVIR_DEVISE_ENTETE.Text = ""
            Me.lblVIR_DEVISE_ENTETE.Multiline = True
            Dim blnPremiererevise As Boolean = True
            For i As Integer = 0 To viewDataViewRecap.Count - 1
                If Not blnPremiererevise Then Me.lblVIR_DEVISE_ENTETE.Text &= ControlChars.CrLf
                blnPremiererevise = False
                Me.lblVIR_DEVISE_ENTETE.Text &= FormaterMontant(viewDataViewRecap(i).Item("VIR_MONTANT_ENTETE").ToString(), Integer.Parse(viewDataViewRecap(i).Item("VIR_NBDECIMALE").ToString())) & " " & viewDataViewRecap(i).Item("VIR_DEVISE_ENTETE").ToString()
            Next
        End If

    End Sub

    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter.BeforePrint

    End Sub

    ''' <summary>
    ''' The counter is incremented before use, so it holds the index of the row this band prints.
    ''' </summary>
    Private Sub Details_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        intCompteurLigne += 1
        ' The page-break band is hidden by default. It shows only after the last transfer of a
        ' remittance.
        Me.DetailSautDePage.Visible = False

        Me.VIR_RS.Text = viewDataView.Item(intCompteurLigne)("VIR_RS").ToString
        Me.BENEF_CODE.Text = viewDataView.Item(intCompteurLigne)("BENEF_CODE").ToString
        ' Values longer than 30 characters are printed as they are. Shorter ones go through the
        ' IBAN/BBAN formatter.
        Me.VIR_IBAN.Text = If(viewDataView.Item(intCompteurLigne)("VIR_IBAN").ToString.Length > 30, viewDataView.Item(intCompteurLigne)("VIR_IBAN").ToString, GeneralFormaterIbanBban(viewDataView.Item(intCompteurLigne)("VIR_IBAN").ToString, 1, ""))
        Me.lblVIR_REF_OPE.Text = viewDataView.Item(intCompteurLigne)("VIR_REF_OPE").ToString

        Me.lblVIR_BQE_NOM.Text = viewDataView.Item(intCompteurLigne)("VIR_BQE_NOM").ToString

        Me.lblVIR_FRAIS_TEXT.Text = viewDataView.Item(intCompteurLigne)("VIR_FRAIS_TEXT").ToString

        Me.lblVIR_EXECUTION.Text = viewDataView.Item(intCompteurLigne)("VIR_EXECUTION").ToString

        Me.lblVIR_MODE_REG_TEXT.Text = viewDataView.Item(intCompteurLigne)("VIR_MODE_REG_TEXT").ToString

        Me.VIR_MONTANT.Text = FormaterMontant(viewDataView.Item(intCompteurLigne)("VIR_MONTANT").ToString, Integer.Parse(viewDataView.Item(intCompteurLigne)("VIR_NBDECIMALE").ToString()))
        Me.VIR_MOTIF.Text = viewDataView.Item(intCompteurLigne)("VIR_MOTIF1").ToString

        Me.lblVIR_DEVISE.Text = viewDataView.Item(intCompteurLigne)("VIR_DEVISE").ToString()

        Me.lblVIR_ECO.Text = viewDataView.Item(intCompteurLigne)("VIR_ECO").ToString()

        ' Any exception in this block is caught and ignored. The row still prints, and the header
        ' fields keep their previous values.
        Try
            ' When the next row belongs to another remittance, the next header row is loaded. All
            ' bands are made visible before fillGroupHeader runs, so it can then hide the empty
            ' contact and SIRET bands and the debit account band. Reversing these calls would show
            ' them again.
            If intCompteurLigne < viewDataView.Count - 1 AndAlso viewDataView.Item(intCompteurLigne + 1)("ID_REMISE").ToString() <> viewDataView.Item(intCompteurLigne)("ID_REMISE").ToString() Then
                DetailSautDePage.Visible = True
                intNumeroLigneEntete += 1
                viewDataViewRecap = New DataView(dtDetail, "VIR_NUM Is Null AND ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString(), "", DataViewRowState.CurrentRows)

                fillHeader()
                afficheGroupeHeader(True)
                fillGroupHeader()
            Else
                ' Within the same remittance, every header band is hidden.
                afficheGroupeHeader(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets all nine header bands together. Domiciliation, execution and company bands change
    ''' visibility only here.
    ''' </summary>
    Private Sub afficheGroupeHeader(ByVal blnAffiche As Boolean)
        Me.GroupHeaderCompteADebiter.Visible = blnAffiche
        Me.GroupHeaderContact.Visible = blnAffiche
        Me.GroupHeaderDevise.Visible = blnAffiche
        Me.GroupHeaderDom.Visible = blnAffiche
        Me.GroupHeaderExec.Visible = blnAffiche
        Me.GroupHeaderFaxContact.Visible = blnAffiche
        Me.GroupHeaderNom_Soc.Visible = blnAffiche
        Me.GroupHeaderSiret.Visible = blnAffiche
        Me.GroupHeaderTelContact.Visible = blnAffiche
    End Sub

    ''' <summary>
    ''' Loads the report fields from the header row at intNumeroLigneEntete. The contact fields and
    ''' strFax are cleared, so later contact values come only from the outbox branch of
    ''' fillGroupHeader.
    ''' </summary>
    Private Sub fillHeader()
        strNombreTotal = dtEnTete.Rows(intNumeroLigneEntete).Item("VIR_NOMBRE_TOTAL").ToString()
        strNom_Soc = dtEnTete.Rows(intNumeroLigneEntete).Item("SOC_NOM").ToString()
        strAgence = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_AGENCE").ToString()
        strIban = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RIB").ToString()
        strFax = ""
        strNo_emetteur = dtEnTete.Rows(intNumeroLigneEntete).Item("CTC_NUM_EMETTEUR").ToString()
        strContact = ""
        strTelContact = ""
        strFaxContact = ""
        ' The bank control sum must parse as a Double. It is formatted with 0 decimals.
        strMontantTotal = FormaterMontant(Double.Parse(dtEnTete.Rows(intNumeroLigneEntete).Item("SOMME_CONTROL_BANQUE").ToString()), 0)
        strReferenceRemise = dtEnTete.Rows(intNumeroLigneEntete).Item("REF_REMISE").ToString()
        ' DirectCast needs a real Date in DATE_REMISE. DateTime.MinValue counts as no date and
        ' prints "-".
        If DirectCast(dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE"), Date) = DateTime.MinValue Then
            strDate = "-"
        Else
            strDate = Format(dtEnTete.Rows(intNumeroLigneEntete).Item("DATE_REMISE"), "dd/MM/yyyy")
        End If

        ' Ajout de la colonne permettant de calculer la contre valeur des montant en Eur.
        If Not dtEnTete.Columns.Contains("CONTREVALEUR_EUR") Then dtEnTete.Columns.Add("CONTREVALEUR_EUR")

        ' Bank and currency of the remitting account, shown as "-" by fillGroupHeader when empty.
        strBanque = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_BANQUE").ToString()
        strDevise = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_DEVISE").ToString()


        ' Fields for the account to debit, used only when the MT101 block is shown.
        strBanqueRFT = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RFT_BANQUE").ToString()
        strIbanRFT = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RFT_RIB").ToString()
        strDeviseRFT = dtEnTete.Rows(intNumeroLigneEntete).Item("DOS_RFT_DEVISE").ToString()
    End Sub

    ''' <summary>
    ''' In the transmission module without detailed edition, each page-break band moves to the next
    ''' header row. The bound is checked first, so nothing is reloaded past the last remittance.
    ''' This path does not call afficheGroupeHeader.
    ''' </summary>
    Private Sub DetailSautDePage_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint
        If Not General.gblnEditionDetailleeTrans AndAlso gstrModuleSelectionne = ListeModule.ModuleTransmission.ValeurModule Then
            intNumeroLigneEntete += 1
            If intNumeroLigneEntete < dtEnTete.Rows.Count Then
                viewDataViewRecap = New DataView(dtDetail, "VIR_NUM Is Null AND ID_REMISE = " & dtEnTete.Rows(intNumeroLigneEntete).Item("ID_REMISE").ToString(), "", DataViewRowState.CurrentRows)
                fillHeader()
                fillGroupHeader()
            End If
        End If
    End Sub
End Class
