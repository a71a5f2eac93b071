' Prints a bank remittance slip for SEPA credit transfers with DevExpress XtraReports. Each row of
' the "EnTete" table gives a header block, and the rows of the "Detail" table with the same
' ID_REMISE follow it. The constructor fills blank contact fields of each header row from the
' company's database contact and keeps both tables. Printing is driven by BeforePrint handlers
' that share a header cursor and an operation cursor. The report handler loads the first remise,
' each operation pass consumes one detail row, and the page-break band loads the next remise after
' the current one's last operation has printed.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL
Imports TurboDLL.AccesModules

''' <summary>
''' The fields below hold the cursor state that the print handlers share, since the bands are filled
''' by hand row by row.
''' </summary>
Public Class XR_SCT_BordereauRemise

    ' Déclarations
    Dim dtEnTete As DataTable
    ''' <summary>
    ''' Holds the operation rows of all remises together, each linked to its header by ID_REMISE;
    ''' its row count sets how many times the detail band repeats.
    ''' </summary>
    Dim dtDetail As DataTable
    Dim blnSautDePageAffiche As Boolean = False
    Dim intParcourir As Integer = 0
    Dim dvDetail As DataView = Nothing
    ''' <summary>
    ''' Index of the header row currently shown, with -1 meaning none loaded yet; fillGroupHeader
    ''' increments it before reading, so the first call lands on row 0.
    ''' </summary>
    Dim intIndiceEnteteEnTraitement As Integer = -1
    ''' <summary>
    ''' Position in tabDetailsEnTraitement of the last printed operation; each fillGroupHeader
    ''' resets it to -1 so the next operation pass reads entry 0.
    ''' </summary>
    Dim intIndiceOperationEnTraitement As Integer = -1

    ''' <summary>
    ''' Operations of the current remise, selected in fillGroupHeader; when it is empty, operation
    ''' passes leave the labels unchanged.
    ''' </summary>
    Dim tabDetailsEnTraitement() As DataRow

    Private blnFirstRun As Boolean = True


    Dim blnForcerEditionSimplifiee As Boolean = False

    Dim intOperationTraiteePrecedement As Integer = -1

    ''' <summary>
    ''' Expects tables named "EnTete" and "Detail" in the dataset; if "EnTete" is missing, dtEnTete
    ''' stays Nothing and BeforePrint cancels the print.
    ''' </summary>
    Sub New(ByVal dsImpressionPP As System.Data.DataSet, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder, Optional ByVal blnForcerEditionSimplifieePP As Boolean = False)


        MyBase.New()
        Dim dr As DataRow
        Dim rowTmp As DataRow

        Try

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'This line must be placed after the call to InitializeComponent.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            ' This line is reached only outside language administration mode; the early exit above
            ' leaves dtEnTete Nothing, which cancels printing later.
            blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP

            '************************************************************************************
            '** Complétion du remettant système et créateur du CSTM avec ses coordonnées Contact
            '************************************************************************************
            dtEnTete = dsImpressionPP.Tables("EnTete")

            If dtEnTete IsNot Nothing Then
                ' Header rows are edited in place, so the values filled here are the ones
                ' fillGroupHeader later displays.
                For Each dr In dtEnTete.Rows

                    ' Looks up the contact linked to the company whose SOC_NOM equals this row's;
                    ' the name goes through CleanSqlArgument before being concatenated into the
                    ' SQL text.
                    rowTmp = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT CONTACT.CTC_NOM, CONTACT.CTC_PRENOM, CONTACT.CTC_TEL, CONTACT.CTC_FAX, CONTACT.CTC_EMAIL " & _
                                                                  "FROM CONTACT, SOCIETE " & _
                                                                  "WHERE SOCIETE.SOC_NOM = '" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(dr("SOC_NOM"), False, True), False) & "' " & _
                                                                  "AND CONTACT.ID_CONTACT = SOCIETE.ID_CONTACT", AccesModules.ListeModule.ModuleSociete.BDD(), Nothing, True, -1, Nothing, Nothing)


                    ' If no company matches, the row is left as is; only blank fields are filled,
                    ' so values already present in the dataset take precedence over the database
                    ' contact.
                    If rowTmp IsNot Nothing Then

                        If Trim(TurboDLL.General.TransformeCStr(dr("CONTACT"), False, True)) = "" Then
                            ' The contact is built as last name, a space, then first name.
                            dr("CONTACT") = TurboDLL.General.TransformeCStr(rowTmp("CTC_NOM"), False, True) & " " & TurboDLL.General.TransformeCStr(rowTmp("CTC_PRENOM"), False, True)
                        End If

                        If Trim(TurboDLL.General.TransformeCStr(dr("CTC_TEL"), False, True)) = "" Then
                            dr("CTC_TEL") = TurboDLL.General.TransformeCStr(rowTmp("CTC_TEL"), False, True)
                        End If

                        If Trim(TurboDLL.General.TransformeCStr(dr("CTC_FAX"), False, True)) = "" Then
                            dr("CTC_FAX") = TurboDLL.General.TransformeCStr(rowTmp("CTC_FAX"), False, True)
                        End If
                    End If


                Next
            End If


            dtDetail = dsImpressionPP.Tables("Detail")


            ' Modification du nom du rapport pour bien gérer les droits utilisateurs
            Me.Name = "XR_SCT_BordereauRemise"


            dvDetail = New DataView(dtDetail)


            ' Ajout de la mention du produit dans les états
            Text31.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by " dans la
            ' création de " and the text after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Advances to the next header row and, if one exists, writes its values into the header
    ''' labels, then selects that remise's operations and resets the operation cursor. Past the last
    ''' row it changes nothing.
    ''' </summary>
    Private Sub fillGroupHeader()


        Dim DOS_IBAN As String
        Dim strTypeVirement As String
        Dim strCategoryPurpose As String
        Dim strCategoryPurposeLabel As String
        Dim strTypeVirementLong As String


        intIndiceEnteteEnTraitement = intIndiceEnteteEnTraitement + 1
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then

            strTypeVirementLong = TurboDLL.General.Traduire("Virement SEPA")
            strTypeVirement = TurboDLL.General.Traduire("Virement SEPA")

            ' When the column is empty, both type labels stay "Virement SEPA" and the long label
            ' carries no code.
            If Not TurboDLL.General.IsEmpty(dtEnTete.Rows(intIndiceEnteteEnTraitement)("CATEGORY_PURPOSE"), True) Then
                strCategoryPurpose = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CATEGORY_PURPOSE").ToString
                strCategoryPurposeLabel = General.TraduireCategoryPurpose(strCategoryPurpose)

                ' A code longer than four characters, or equal to INST, marks an instant transfer.
                ' For example, "SALAXYZ" gives the type "Virement Instantané" and, once cut to
                ' "SALA", the long label "Virement Instantané - SALA (label)".
                If strCategoryPurpose.Length > 4 OrElse strCategoryPurpose = "" OrElse strCategoryPurpose = "INST" Then
                    strTypeVirement = TurboDLL.General.Traduire("Virement Instantané")
                End If

                If strCategoryPurpose.Length > 4 Then strCategoryPurpose = strCategoryPurpose.ToString.Substring(0, 4)

                ' After the cut, "INSTSALA" becomes "INST", so the long label is the type alone
                ' without the code and label suffix.
                If strCategoryPurpose = "INST" OrElse strCategoryPurpose = "" Then
                    strTypeVirementLong = String.Format(TurboDLL.General.Traduire(strTypeVirement))
                Else
                    strTypeVirementLong = String.Format(TurboDLL.General.Traduire(strTypeVirement) & " - {0} ({1})", strCategoryPurpose, strCategoryPurposeLabel)
                End If

            End If

            XrLabelTypeRemise_Value.Text = strTypeVirement
            XrLabelTypeVirement_Value.Text = strTypeVirementLong

            ' HIGH_PRIORITY is optional and is checked with Columns.Contains; every other column
            ' read in this method must exist, or the DataRow indexer throws.
            If dtEnTete.Columns.Contains("HIGH_PRIORITY") AndAlso Not TurboDLL.General.IsEmpty(dtEnTete.Rows(intIndiceEnteteEnTraitement)("HIGH_PRIORITY"), True) AndAlso TurboDLL.General.TransformeCBool(dtEnTete.Rows(intIndiceEnteteEnTraitement)("HIGH_PRIORITY")) Then
                lblHighPriority.Visible = True
            Else
                lblHighPriority.Visible = False
            End If


            lblRemettantTire_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("SOC_NOM").ToString

            ' Contact, phone and fax each sit in their own group header band, so an empty value
            ' hides the whole band.
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CONTACT").ToString <> "" Then
                GroupHeaderContact.Visible = True
                lblContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CONTACT").ToString
            Else
                GroupHeaderContact.Visible = False
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_TEL").ToString <> "" Then
                GroupHeaderTel.Visible = True
                lblTelContact_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_TEL").ToString
            Else
                GroupHeaderTel.Visible = False
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_FAX").ToString <> "" Then
                GroupHeaderFax.Visible = True
                lblFax_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("CTC_FAX").ToString
            Else
                GroupHeaderFax.Visible = False
            End If

            ' The IBAN is formatted by GeneralFormaterIbanBban and followed by the account title
            ' in parentheses when DOS_INTITULE is not blank.
            DOS_IBAN = General.GeneralFormaterIbanBban(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_IBAN").ToString, 1, "")
            If Not TurboDLL.General.IsEmpty(TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_INTITULE"), False, True), True) Then
                DOS_IBAN += " (" & TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_INTITULE"), False, True) & ")"
            End If
            lblIBANSociete_Value.Text = DOS_IBAN

            ' A missing reference, agency, execution date, count or total is shown as "-".
            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_REF_ID").ToString <> "" Then
                lblReferenceRemise_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_REF_ID").ToString
            Else
                lblReferenceRemise_Value.Text = "-"
            End If

            If dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_AGENCE").ToString <> "" Then
                lblDomiciliation_Value.Text = dtEnTete.Rows(intIndiceEnteteEnTraitement)("DOS_AGENCE").ToString
            Else
                lblDomiciliation_Value.Text = "-"
            End If

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DATE"), False, True) = "" Then
                lblDateDExecution_Value.Text = "-"
            Else

                lblDateDExecution_Value.Text = Format(CDate(TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_DATE"), False, True)), "")
            End If

            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_NOMBRE_TOTAL"), False, True) = "" Then
                lblNombreDEurovirementsSEPA_Value.Text = "-"
            Else
                lblNombreDEurovirementsSEPA_Value.Text = TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_NOMBRE_TOTAL"), False, True)
            End If


            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_MONTANT_TOTAL"), False, True) = "" Then
                lblMontantDeLaRemiseEUR_Value.Text = "-"
            Else
                ' For example, 1234567.5 prints as "1,234,567.50 EUR" under a culture that uses
                ' comma grouping and a dot decimal; the separators follow the current culture.
                lblMontantDeLaRemiseEUR_Value.Text = Format(TurboDLL.General.TransformeCDbl(dtEnTete.Rows(intIndiceEnteteEnTraitement)("RECT_MONTANT_TOTAL"), 0), "###,###,###,###,###,##0.00") & " EUR"
            End If

            ' The ultimate debtor's title and value are shown or hidden together.
            If TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("ULTIMATE_DEBTOR"), False, True) = "" Then
                lblDonneurDordreInitialTitre.Visible = False
                lblDonneurDordreInitialValue.Visible = False
            Else
                lblDonneurDordreInitialTitre.Visible = True
                lblDonneurDordreInitialValue.Visible = True
                lblDonneurDordreInitialValue.Text = TurboDLL.General.TransformeCStr(dtEnTete.Rows(intIndiceEnteteEnTraitement)("ULTIMATE_DEBTOR"), False, True)
            End If

            ' Récupération du détail dans le dtatset
            tabDetailsEnTraitement = dtDetail.Select("ID_REMISE = " & dtEnTete.Rows(intIndiceEnteteEnTraitement)("ID_REMISE").ToString)

            ' ID_REMISE is inserted unquoted into the Select filter above. Resetting the cursor
            ' here makes the next operation pass read the first row of this selection.
            intIndiceOperationEnTraitement = -1


        End If

    End Sub

    ''' <summary>
    ''' Shows or hides all header group bands at once. When a page break follows, fillGroupHeader
    ''' runs after a true call and re-applies the per-field visibility of contact, phone and fax.
    ''' </summary>
    Private Sub affichageHeader(ByVal afficher As Boolean)

        GroupHeaderInfo.Visible = afficher
        GroupHeaderContact.Visible = afficher
        GroupHeaderTel.Visible = afficher
        GroupHeaderFax.Visible = afficher
        GroupHeaderRemettant.Visible = afficher
        GroupHeaderDomiciliation.Visible = afficher


    End Sub
    ''' <summary>
    ''' Runs before the report is built. It cancels when there is no header row, sets the
    ''' report-wide labels, and loads the first remise so the first operation pass has rows to read.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Modificatioon et chargement des infos

        If dtEnTete Is Nothing OrElse dtEnTete.Rows.Count = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        If General.gintMediaUtilise = 1 Then ' Télétransmission
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de virements SEPA télétransmis")
        Else
            lblTitre.Text = TurboDLL.General.Traduire("Bordereau de remise en banque de virements SEPA magnétiques")
        End If

        ' The beneficiary code column is hidden in the Transmission and Parapheur modules.
        If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule OrElse TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleParapheur.ValeurModule Then
            lblCodeBeneficiaire.Visible = False
            lblBENEF_CODE.Visible = False
        Else
            lblCodeBeneficiaire.Visible = True
            lblBENEF_CODE.Visible = True
        End If

        intParcourir = 0

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' No data source is bound, so the detail band repeats once per row of Detail across all
        ' remises. For example, remises of 2 and 1 operations give 3 passes, each consuming one
        ' operation in DetailOperation_BeforePrint.
        Detail.RepeatCountOnEmptyDataSource = dtDetail.Rows.Count

        ' Prise en compte du paramétrage Transmission
        If Not General.gblnEditionDetailleeTrans AndAlso TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            GroupHeaderEnTete.Visible = False
            DetailOperation.Visible = False
            XrCrossBandBox2.Visible = False
            XrCrossBandBox1.Visible = False
            DetailSautDePage.Visible = True

        End If

        ' The index is -1 at this point, so this call loads header row 0.
        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count Then
            fillGroupHeader()
        End If
    End Sub

    ''' <summary>
    ''' Consumes the next operation of the current remise on each pass and decides whether a page
    ''' break and a new header follow it.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint


        If Not tabDetailsEnTraitement Is Nothing AndAlso tabDetailsEnTraitement.Length > 0 Then
            intIndiceOperationEnTraitement = intIndiceOperationEnTraitement + 1

            If intIndiceOperationEnTraitement < tabDetailsEnTraitement.Length Then

                lblDestinataire.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_RS"), False, True)
                lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("BENEF_CODE"), False, True)
                lblIBAN.Text = General.GeneralFormaterIbanBban(TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_IBAN"), False, True), 1, "")
                ' The BIC label is set to an empty string when the value is empty, so the previous
                ' operation's BIC is not carried over.
                lblBICDeLaBanque.Text = If(TurboDLL.General.IsEmpty(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_BQE_BIC"), True), "", tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_BQE_BIC").ToString)
                If TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True) <> "" Then
                    lblCodeEco.Text = TurboDLL.General.TransformeCStr(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_ECO"), False, True)
                Else
                    lblCodeEco.Text = ""
                End If
                lblReference.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_REF_ID").ToString
                lblMotif.Text = tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_RI").ToString
                lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("CT_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"

                ' The ultimate creditor label is cleared for DBNull, Nothing or empty values,
                ' because the one label is reused on every pass.
                If Not IsDBNull(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR")) AndAlso Not IsNothing(tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR")) Then
                    If tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR").ToString <> "" Then
                        lblBeneficiaireFinal.Text = TurboDLL.General.Traduire("Bénéficiaire final :") & " " & tabDetailsEnTraitement(intIndiceOperationEnTraitement)("ULTIMATE_CREDITOR").ToString
                    Else
                        lblBeneficiaireFinal.Text = String.Empty
                    End If
                Else
                    lblBeneficiaireFinal.Text = String.Empty
                End If

                ' Breaks only after the last operation of a remise that is not the final one. With
                ' remises A (2 operations) and B (1), A's operation 1 is last and header 0 < 1, so
                ' the break shows; B's operation 0 is last but header 1 is not < 1.
                If (intIndiceOperationEnTraitement = tabDetailsEnTraitement.Length - 1) AndAlso intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
                    DetailSautDePage.Visible = True
                    XrLabelTypeVirement_Titre.Text = TurboDLL.General.Traduire("Type de Virement :")
                    affichageHeader(True)
                Else
                    ' Between operations, the header bands are hidden and the transfer type labels
                    ' cleared; they return only when a break introduces the next remise.
                    DetailSautDePage.Visible = False
                    affichageHeader(False)
                    XrLabelTypeVirement_Value.Text = String.Empty
                    XrLabelTypeVirement_Titre.Text = String.Empty
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Prints after a remise's last operation. It hides the page break once the final header is
    ''' current, and otherwise loads the next header, which resets the operation cursor before the
    ''' next pass.
    ''' </summary>
    Private Sub DetailSautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailSautDePage.BeforePrint

        If intIndiceEnteteEnTraitement >= dtEnTete.Rows.Count - 1 Then
            XrPageBreak1.Visible = False
        End If

        If intIndiceEnteteEnTraitement < dtEnTete.Rows.Count - 1 Then
            fillGroupHeader()
        End If
    End Sub


End Class
