' Prints a bank remittance slip for a batch of SEPA credit transfers as a DevExpress report that
' is driven by BeforePrint handlers rather than by a bound data source. The constructor stores the
' issuer details and wraps the data table in a view sorted first by RECT_NUM, so the rows of one
' beneficiary group sit next to each other. At print time the report handler fills the header and
' counts the groups. The Detail handler then loads one group per repetition, and the
' DetailOperation handler prints one row of that group per repetition. GroupHeader1 reads the
' remittance totals from the view, using the cursor fields those handlers share to choose the row.
Option Explicit On
Option Strict Off

Imports DevExpress.XtraReports.UI

Public Class XR_SCT_RemiseVirements

#Region "Attributs"

    ''' <summary>
    ''' Read as a boolean at print time; an empty value keeps the high-priority label hidden.
    ''' </summary>
    Dim strHighPriority As String = ""
    ''' <summary>
    ''' Holds a purpose code whose first four characters are displayed. Longer values are shortened
    ''' in place when the report prints.
    ''' </summary>
    Dim strCategoryPurpose As String = ""
    ''' <summary>
    ''' Set by DetailOperation_BeforePrint on the last row of a group. GroupHeader1_BeforePrint uses
    ''' it to decide whether to read the current group's first row or the next group's.
    ''' </summary>
    Dim blnSautDePageAffiche As Boolean = False
    Dim intParcourir As Integer = 0
    ''' <summary>
    ''' Every handler reads the data through this view. Its sort always starts with RECT_NUM, which
    ''' the group-walking logic depends on.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    '*****************************************
    Dim strNomSoc As String = ""
    Dim strDeviseCompte As String = ""
    Dim strSiret As String = ""
    Dim strAgence As String = ""
    Dim strIbanSoc As String = ""
    Dim strFax As String = ""
    Dim strNoEmetteur As String = ""
    Dim strContact As String = ""
    Dim strTelContact As String = ""
    Dim strFaxContact As String = ""
    Dim strBanque As String = ""
    Dim strReference As String = ""
    Dim strUltimatecreditorRS As String = ""
    Dim strUltimatecreditorAD1 As String = ""
    Dim strUltimatecreditorAD2 As String = ""
    Dim blnForcerEditionSimplifiee As Boolean = False
    Dim strIntituleCompte As String = ""
    ''' <summary>
    ''' Holds the rows of the beneficiary group being printed. Detail_BeforePrint fills it, and each
    ''' DetailOperation repetition consumes one entry in order.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow = Nothing
    ''' <summary>
    ''' RECT_NUM of the group currently loaded, or -1 before the first group of a print.
    ''' </summary>
    Private intRECT_NUMPrecedent As Integer = -1
    ''' <summary>
    ''' View index of the first row of the current group, or -1 when no group has been loaded yet.
    ''' </summary>
    Private intPositionTraitementTable As Integer = -1
    ''' <summary>
    ''' Index in tabDataRowEnTraitement of the last row printed, reset to -1 whenever a new group is
    ''' loaded.
    ''' </summary>
    Private intOperationTraiteePrecedement As Integer = -1
#End Region


#Region "Constructeur"

    ''' <summary>
    ''' Constructeur de l'état
    ''' </summary>
    ''' <param name="dTablePP">Données de l'état</param>
    ''' <param name="Nom_SocPP">Nom du remetant</param>
    ''' <param name="DeviseComptePP">Devise du compte</param>
    ''' <param name="SiretPP">Siret du remettant</param>
    ''' <param name="AgencePP">Domiciliation du compte</param>
    ''' <param name="IbanSocPP">Iban de la société</param>
    ''' <param name="FaxPP">Numéro de fax</param>
    ''' <param name="no_emetteurPP">Numéro éditer du bordereau</param>
    ''' <param name="ContactPP">Contact de la société qui émet le virement</param>
    ''' <param name="TelContactPP">Téléphone du contact</param>
    ''' <param name="FaxContactPP">Fax de la société qui émet le virement</param>
    ''' <param name="BanquePP">Banque du remettant</param>
    ''' <param name="ReferencePP">Référence de la remise</param>
    ''' <param name="MediaUtilisePP">Media utilisé</param>
    ''' <param name="UltimatecreditorRSPP">Raison sociale du payeur</param>
    ''' <param name="UltimatecreditorAD1PP">Adresse 1 du payeur</param>
    ''' <param name="UltimatecreditorAD2PP">Adresse 2 payeur</param>
    ''' <param name="strTabTriPP">Champs de tri de la table dTablePP</param>
    ''' <param name="strTabOrdreTriPP">Ordre de tri de la table dTablePP</param>
    ''' <param name="blnForcerEditionSimplifieePP">Force l'edition simplifiée des virements SEPA</param>
    ''' <param name="strHighPriorityPP">Gestion de la priorité elevée</param>
    ''' <param name="strIntituleComptePP">Intitulé du compte de la société</param>
    ''' <remarks>Cette procedure travail avec le filtrage de la table dTablePP</remarks>
    Public Sub New(ByVal strCategoryPurposePP As String, ByVal dTablePP As DataTable, ByVal Nom_SocPP As String, ByVal DeviseComptePP As String, ByVal SiretPP As String, ByVal AgencePP As String, ByVal IbanSocPP As String, ByVal FaxPP As String, ByVal no_emetteurPP As String, ByVal ContactPP As String, ByVal TelContactPP As String, ByVal FaxContactPP As String, ByVal BanquePP As String, ByVal ReferencePP As String, ByVal MediaUtilisePP As String, ByVal UltimatecreditorRSPP As String, ByVal UltimatecreditorAD1PP As String, ByVal UltimatecreditorAD2PP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder, Optional ByVal blnForcerEditionSimplifieePP As Boolean = False, Optional ByVal strHighPriorityPP As String = "", Optional ByVal strIntituleComptePP As String = "")
        Try
            'Cet appel est requis par le concepteur.
            InitializeComponent()

            'Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            'Gestion de la traduction.
            If gblnAdministrationDesLanguesEnCours = True Then : Exit Sub : End If
            ' When the language-administration flag is set, the constructor returns before this
            ' point. Every field then keeps its default and viewDataView stays Nothing, so
            ' printing only raises the empty-table alert.
            strCategoryPurpose = strCategoryPurposePP
            strIntituleCompte = strIntituleComptePP
            strNomSoc = Nom_SocPP
            strDeviseCompte = DeviseComptePP
            strSiret = SiretPP
            strAgence = AgencePP
            strIbanSoc = IbanSocPP
            strFax = FaxPP
            strNoEmetteur = no_emetteurPP
            strContact = ContactPP
            strTelContact = TelContactPP
            strFaxContact = FaxContactPP
            strBanque = BanquePP
            strReference = ReferencePP
            strUltimatecreditorRS = UltimatecreditorRSPP
            strUltimatecreditorAD1 = UltimatecreditorAD1PP
            strUltimatecreditorAD2 = UltimatecreditorAD2PP
            Me.blnForcerEditionSimplifiee = blnForcerEditionSimplifieePP
            strHighPriority = strHighPriorityPP
            '*****************************************
            viewDataView = New DataView(dTablePP)

            ' Reads bpeuro.ini from the application folder. Only the value TRUE, in any letter
            ' case, shows the beneficiary code column. A missing key yields "-1" and hides it.
            Dim fIniOuAborder As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            If fIniOuAborder.LireINI("GENERAL", "AfficherCodeDansBordereau", "-1").ToUpper = "TRUE" Then
                lblCodeBeneficiaire.Visible = True
                lblBENEF_CODE.Visible = True
            Else
                lblCodeBeneficiaire.Visible = False
                lblBENEF_CODE.Visible = False
            End If


            Me.Name = "XR_SCT_RemiseVirements"

            'Tri
            Try
                ' RECT_NUM stays the first sort key so that each group forms one contiguous run,
                ' and the caller's columns only order rows within a group. If the expression is
                ' rejected, the exception is swallowed and the view keeps its unsorted order.
                If strFunctionOrdre(strTabTriPP, strTabOrdreTriPP) = "" Then
                    viewDataView.Sort = "RECT_NUM"
                Else
                    viewDataView.Sort = "RECT_NUM, " & strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
                End If
            Catch ex As Exception
            End Try

            Me.Text31.Text = gstrNomProduit

            'Traduction automatique de tous les controles de type Label.
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the original message and appends the class name. For
            ' example, "Erreur." becomes "Erreur dans la création de XR_SCT_RemiseVirements".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

#End Region

#Region "Evènements"

    ''' <summary>
    ''' Runs once before the report is rendered. It fills the header labels from the constructor
    ''' fields, resets the group cursors, and tells the Detail band how many times to repeat.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        If General.gintMediaUtilise = 1 Then
            Me.lblTitre.Text = Traduire("Bordereau de remise en banque de virements SEPA télétransmis")
        Else
            Me.lblTitre.Text = Traduire("Bordereau de remise en banque de virements SEPA magnétiques")
        End If


        '*****************************************
        intParcourir = 0
        ' Resetting these cursors makes a second print of the same instance start again at the
        ' first group instead of continuing after the last one.
        intRECT_NUMPrecedent = -1
        intPositionTraitementTable = -1
        intOperationTraiteePrecedement = -1
        '*****************************************
        If viewDataView Is Nothing OrElse viewDataView.Count = 0 Then
            ' Exits before Detail's repeat count and Tag are set, so no beneficiary rows are
            ' printed.
            AlerteAfficherMessage(8117, Traduire("La table des données est vide pour l'édition : ") & Me.Name, "", "")
            Exit Sub
        End If

        '****************************************************************
        'Affichage du virement SEPA / Virement SEPA instantané
        '****************************************************************
        Dim strVirementSEPA As String = Traduire("Virement SEPA")
        ' The purpose label is looked up from the full value before it is shortened. "INST" gives
        ' "Virement Instantané". "SALA" gives "Virement SEPA - SALA (label)". A longer value such
        ' as "SALAXXX" gives "Virement Instantané - SALA (label of SALAXXX)".
        If Not TurboDLL.General.IsEmpty(strCategoryPurpose, True) Then
            Dim strCategoryPurposeLibelle As String = TraduireCategoryPurpose(strCategoryPurpose)
            Dim strTypeVirement As String = Traduire("Virement SEPA")
            If strCategoryPurpose.Length > 4 OrElse strCategoryPurpose = "" _
                OrElse strCategoryPurpose = "INST" Then
                strTypeVirement = Traduire("Virement Instantané")
            End If

            ' The field itself is overwritten, so any later print of this instance works from the
            ' four-character code and may choose a different transfer type.
            If strCategoryPurpose.Length > 4 Then
                strCategoryPurpose = strCategoryPurpose.ToString.Substring(0, 4)
            End If

            ' The "INST" code shows only the type, while every other code adds the code and its
            ' translated label in brackets.
            If strCategoryPurpose = "INST" _
                OrElse strCategoryPurpose = "" Then
                'Formattage du libellé de l'état
                strVirementSEPA = String.Format(Traduire(strTypeVirement))
            Else
                'Formattage du libellé de l'état
                strVirementSEPA = String.Format(Traduire(strTypeVirement) & " - {0} ({1})", strCategoryPurpose, strCategoryPurposeLibelle)
            End If
        End If

        Me.XrLabelTypeVirement_Value.Text = strVirementSEPA

        '********************************************************
        'Affichage Date de création de l'état
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        '*************************************************************************
        'Gestion de la priorité elevée
        '*************************************************************************
        If Not TurboDLL.General.IsEmpty(strHighPriority, True) AndAlso TransformeCBool(strHighPriority) Then
            Me.lblHighPriority.Visible = True
        Else
            Me.lblHighPriority.Visible = False
        End If
        '*************************************************************************
        Me.lblRemettant.Text = strNomSoc

        '*****************************************
        If strContact <> "" Then
            ' An empty contact hides the whole group header band that carries it, not just the
            ' label. The telephone, fax and ultimate-creditor bands below follow the same rule.
            Me.GroupHeaderContact.Visible = True
            Me.lblContact.Text = Traduire("Contact :") & " " & strContact
        Else
            Me.GroupHeaderContact.Visible = False
        End If

        If strTelContact <> "" Then
            Me.GroupHeaderTel.Visible = True
            Me.lblTelContact.Text = Traduire("Tél. :") & " " & strTelContact
        Else
            Me.GroupHeaderTel.Visible = False
        End If

        If strFaxContact <> "" Then
            Me.GroupHeaderFax.Visible = True
            Me.lblFax.Text = Traduire("Fax :") & " " & strFaxContact
        Else
            Me.GroupHeaderFax.Visible = False
        End If

        Me.lblSiret.Text = strSiret
        If strUltimatecreditorRS <> "" Then
            Me.GroupHeaderUltimate.Visible = True
            Me.lblUltimate.Text = strUltimatecreditorRS
        Else
            Me.GroupHeaderUltimate.Visible = False
        End If

        Dim strDomiciliation As String = strAgence
        ' With agency A and fax F, the text reads "A (N° Fax : F)" in its translated form. Without
        ' a fax, only the agency is shown.
        If strFax <> "" Then
            strDomiciliation = strDomiciliation & " (" & Traduire("N° Fax :") & " " & strFax & ")"
        End If

        Me.lblDomiciliation.Text = strDomiciliation

        Me.lblBanque.Text = strBanque
        '****************************************************
        'Ajout du libellé du compte à la suite de l'IBAN du CC destinataire
        Dim strIbanAffiche As String = strIbanSoc
        ' The account title is appended in brackets after the company IBAN only when it is not
        ' empty.
        If Not TurboDLL.General.IsEmpty(strIntituleCompte, True) Then
            strIbanAffiche += " (" & strIntituleCompte & ")"
        End If
        '****************************************************
        Me.lblIBANSociete.Text = strIbanAffiche

        '****************************************************
        'Affichage de la devise du compte
        Me.lblDeviseDuCompte.Text = strDeviseCompte
        '****************************************************

        '*****************************************************************************
        '*CALCUL du nombre de lignes devant être affichés dans la zone DetailReport
        '*****************************************************************************
        'Test si virements edition simplifiée ou formatée
        'Edition formatée
        Dim intNumBEnefPrecedent As Integer = -1
        ' Counts the runs of equal RECT_NUM in the sorted view, which gives the number of
        ' beneficiary groups. For example, the values 5, 5, 7 give 2 groups. Rows whose RECT_NUM
        ' is empty are skipped.
        Dim intNumOperation As Integer = 0
        For Each drv As DataRowView In viewDataView
            If TurboDLL.General.TransformeCStr(drv("RECT_NUM"), False, True) <> "" Then
                ' Because the view is sorted by RECT_NUM, a change from the previous value marks
                ' the start of a new group. The -1 test makes sure the first row always counts.
                If (TurboDLL.General.TransformeCInt(drv("RECT_NUM"), 0D) <> intNumBEnefPrecedent) OrElse intNumBEnefPrecedent = -1 Then
                    intNumBEnefPrecedent = TurboDLL.General.TransformeCInt(drv("RECT_NUM"), 0D)
                    intNumOperation += 1
                End If
            End If
        Next
        '*****************************************************************************

        'Edition simplifiée
        If General.IsEditionSimplifiee() OrElse blnForcerEditionSimplifiee = True Then
            ' Simplified mode prints no per-row detail and no group header or footer, leaving only
            ' the per-group Detail band.
            Me.DetailOperation.Visible = False
            Me.XrCrossBandBox2.Visible = False
            Me.XrCrossBandBox1.Visible = False
            Me.GroupHeader.Visible = False
            Me.GroupFooter.Visible = False
        End If

        'Calcul du nombre de lignes à afficher
        Me.Detail.RepeatCountOnEmptyDataSource = intNumOperation
        ' Lets the Detail band repeat once per group even though no data source is bound. The
        ' repetitions are fed by Detail_BeforePrint.
        Me.Detail.PrintOnEmptyDataSource = True
        ' Tag serves as a countdown of groups still to print. DetailOperation_BeforePrint
        ' decrements it to decide on page breaks.
        Me.Detail.Tag = intNumOperation
    End Sub

    ''' <summary>
    ''' Each repetition scans the view from the start for the first row past the current group whose
    ''' RECT_NUM differs. With RECT_NUM values 5, 5, 7, the first call loads group 5 at index 0 and
    ''' the second loads group 7 at index 2.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        '*************************************************************************************
        'Préparation des informations du bénéficiaire
        'Le tableau tabDataRowEnTraitement contient les champs d'un bénéficiaire
        '*************************************************************************************
        Dim intCpt As Integer = 0
        For intRowView As Integer = intCpt To viewDataView.Count - 1
            If TurboDLL.General.TransformeCInt(viewDataView.Item(intRowView)("RECT_NUM"), 0D) <> intRECT_NUMPrecedent OrElse intRECT_NUMPrecedent = -1 Then
                ' Requiring an index beyond the stored position stops an earlier group from being
                ' reloaded, because the scan always restarts at row 0.
                If intRowView > intPositionTraitementTable Then
                    intRECT_NUMPrecedent = TurboDLL.General.TransformeCInt(viewDataView.Item(intRowView)("RECT_NUM"), 0D)
                    intPositionTraitementTable = intRowView
                    ' DataTable.Select reads the underlying table, not the view, so the view's
                    ' sort is passed to order these rows. Their count must match the group's
                    ' run of rows in the view, because GroupHeader1 and the next pass both skip
                    ' ahead by this length.
                    tabDataRowEnTraitement = Me.viewDataView.Table.Select("RECT_NUM = " & intRECT_NUMPrecedent, Me.viewDataView.Sort)
                    ' Sends DetailOperation back to the first row of the newly loaded group.
                    intOperationTraiteePrecedement = -1
                    ' Makes DetailOperation repeat once per row of this group. For example, group
                    ' 5 above prints two operation lines.
                    Me.DetailOperation.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Exit For
                End If
            End If
        Next

        ' In simplified mode, a page break is shown after every group.
        If General.IsEditionSimplifiee() OrElse blnForcerEditionSimplifiee = True Then
            Me.DetailSautDePage.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Each repetition prints the first row of the current group whose index is past the last one
    ''' printed. After the last row, it decides whether a page break follows.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        '*************************************************************************************
        'Affichage du bénéficaire sur une ligne si répétition
        '*************************************************************************************
        Dim intCpt As Integer = 0
        ' The scan always restarts at 0 and skips rows already printed, by comparing against
        ' intOperationTraiteePrecedement.
        For intCpt = intCpt To tabDataRowEnTraitement.Length - 1
            If intCpt > intOperationTraiteePrecedement Then
                intOperationTraiteePrecedement = intCpt
                Me.lblBeneficiaire.Text = TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_RS"), False, True)
                ' BENEF_CODE is converted like the other text columns, so a DBNull value
                ' gives an empty text.
                Me.lblBENEF_CODE.Text = TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("BENEF_CODE"), False, True)
                '*************************************************************************************
                'Affichage de l'opérant bis si le bénéf. est un donneur d'ordre initial
                '*************************************************************************************
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("NOM_OPERANT_BIS"), False, True).ToString <> "" Then
                    ' A final-beneficiary name, when present, is shown under the beneficiary on
                    ' its own line.
                    Me.lblNomOperantBis.Visible = True
                    Me.lblNomOperantBis.Text = Traduire("Bénéf.final :") & " " & vbCrLf & TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("NOM_OPERANT_BIS"), False, True)
                Else
                    Me.lblNomOperantBis.Visible = False
                End If
                '*************************************************************************************
                Dim strIban As String
                ' Splits the IBAN into blocks of four. A 27-character value gives six blocks of
                ' four and a last block of three. When the value is shorter, the remaining Mid
                ' calls start past its end and add only the separator.
                strIban = Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 1, 4)
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 8 Then
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 5, 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 5, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 12 Then
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 9, 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 9, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 16 Then
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 13, 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 13, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 20 Then
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 17, 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 17, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 24 Then
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 21, 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 21, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length >= 28 Then
                    ' Values of 28 characters or more keep everything from position 29 onward in
                    ' one final block.
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 25, 4) & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 29, tabDataRowEnTraitement(intCpt)("CT_IBAN").ToString.Length - 4)
                Else
                    strIban = strIban & " " & Mid(tabDataRowEnTraitement(intCpt)("CT_IBAN"), 25, TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_IBAN"), False, True).ToString.Length - 4)
                End If
                Me.lblIBAN.Text = strIban
                Me.lblBICDeLaBanque.Text = tabDataRowEnTraitement(intCpt)("CT_BQE_BIC").ToString()
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_ECO"), False, True) <> "" Then
                    Me.lblCodeEco.Text = TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_ECO"), False, True)
                Else
                    ' An empty economic code is displayed as a dash.
                    Me.lblCodeEco.Text = "-"
                End If
                Me.lblReference.Text = tabDataRowEnTraitement(intCpt)("CT_REF_ID").ToString()
                Me.lblMotif.Text = tabDataRowEnTraitement(intCpt)("CT_RI").ToString()
                If TurboDLL.General.TransformeCStr(tabDataRowEnTraitement(intCpt)("CT_MONTANT"), False, True) <> "" Then
                    ' Uses digit grouping and two decimals according to the current culture,
                    ' followed by EUR. When the amount is empty, the label keeps the text of the
                    ' previous row.
                    Me.lblMontant.Text = Format(TurboDLL.General.TransformeCDbl(tabDataRowEnTraitement(intCpt)("CT_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " EUR"
                End If
                Exit For
            End If
        Next

        ' Exit For leaves intCpt on the row just printed, so this test is true only for the
        ' group's last row. If no row remained, the loop ends with intCpt equal to Length and the
        ' test is false.
        If intCpt = tabDataRowEnTraitement.Length - 1 Then

            ' With three groups, Tag goes from 3 to 2 and then 1, which adds a page break after
            ' the first two groups, and reaches 0 after the last group, which prints none. Tag is
            ' not numeric when the header handler exited on an empty view.
            If IsNumeric(Detail.Tag) Then
                Detail.Tag = DirectCast(Detail.Tag, Integer) - 1
                If DirectCast(Detail.Tag, Integer) > 0 Then
                    Me.DetailSautDePage.Visible = True
                    blnSautDePageAffiche = True
                Else
                    Me.DetailSautDePage.Visible = False
                    blnSautDePageAffiche = False
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Chooses which view row supplies the remittance date, count, total and reference, based on
    ''' the group cursors left by the Detail handlers.
    ''' </summary>
    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint
        Dim intCpt As Integer = 0
        Dim intNbOperation As Integer = -1
        If tabDataRowEnTraitement Is Nothing Then
            intNbOperation = -1
        Else
            intNbOperation = tabDataRowEnTraitement.Length
        End If

        'Traitement auto de l'entete
        If Not (General.IsEditionSimplifiee()) AndAlso Me.blnForcerEditionSimplifiee = False Then
            '*************************************************************************************
            'Choix du numero de ligne afin de récupérer les informations de l'entete
            '*************************************************************************************
            If Not IsNothing(viewDataView) Then
                If viewDataView.Count = 0 Then : Exit Sub : End If

                ' Returns without updating the labels when the current group runs to the end of
                ' the view. For example, at position 2 with one row and three rows in total, 2 + 1
                ' >= 3, and the labels keep their previous values.
                If intPositionTraitementTable + intNbOperation >= viewDataView.Count Then : Exit Sub : End If
                If intPositionTraitementTable = -1 Then
                    intCpt = 0
                Else
                    ' Without a pending page break, the current group's first row is read. After a
                    ' break, the index jumps past the current group to the start of the next one.
                    If blnSautDePageAffiche = False Then
                        intCpt = intPositionTraitementTable
                    Else
                        If viewDataView.Count > 0 Then
                            intCpt = intPositionTraitementTable + tabDataRowEnTraitement.Length()
                        End If
                    End If
                End If
            Else
                Exit Sub
            End If
            '*************************************************************************************
        Else
            'Edition simplifiée des virements sepa
            intCpt = intPositionTraitementTable
            ' In simplified mode, the position before any group is loaded is -1, so it is clamped
            ' to the first row.
            If intCpt < 0 Then
                intCpt = 0
            End If
        End If
        '*************************************************************************************

        '*************************************************************************************
        'Test si la date d'éxécution n'est pas vide
        'Si vide afficher un trait
        '*************************************************************************************
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCpt)("RECT_DATE"), False, True) = "" Then
            ' An empty execution date is shown as a dash.
            Me.lblDateDExecution.Text = "-"
        Else
            ' An empty format string gives the default date display of the current culture.
            Me.lblDateDExecution.Text = Format(CDate(TurboDLL.General.TransformeCStr(viewDataView.Item(intCpt)("RECT_DATE"), False, True)), "")
        End If

        ' An empty transfer count is shown as a dash. The total amount below follows the same rule
        ' and otherwise uses the grouped two-decimal EUR format.
        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCpt)("NOMBRE_TOTAL"), False, True) = "" Then
            Me.lblNombreDEuroprelevementsSEPA.Text = "-"
        Else
            Me.lblNombreDEuroprelevementsSEPA.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCpt)("NOMBRE_TOTAL"), False, True)
        End If


        If TurboDLL.General.TransformeCStr(viewDataView.Item(intCpt)("MONTANT_TOTAL"), False, True) = "" Then
            Me.lblMontantDeLaRemiseEUR.Text = "-"
        Else
            Me.lblMontantDeLaRemiseEUR.Text = Format(TurboDLL.General.TransformeCDbl(viewDataView.Item(intCpt)("MONTANT_TOTAL"), 0.0), "###,###,###,###,###,##0.00") & " EUR"
        End If

        '*********************************************************
        'Mise à jour de la référence de la remise
        '*********************************************************
        Me.lblReferenceRemise.Text = CStr(viewDataView.Item(intCpt)("RECT_REF_ID"))

    End Sub

#End Region

End Class
