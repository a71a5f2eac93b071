' Checks the account form before it is saved and tells whether the user changed anything.
' TestValidationChamps runs a fixed sequence of checks: mandatory fields, RIB or IBAN and BIC, the
' SEPA identifiers, the SWIFT debiting account, and then database lookups on
' DOMICILIATION_SOCIETE. It stops at the first failure, focuses the offending control (switching
' tab page where needed) and returns its numeric code, with 0 meaning every applicable check
' passed. TestModificationChamps compares the current control values, position by position, with
' the snapshot held in strTabDonneesInitialesForm, so both must list their values in the same
' order.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Utils
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules

Partial Public Class FormCompte
    Inherits XtraForm

#Region "Test des champs obligatoires "
    '******************************************************************************************************************
    '   FONCTION PERMETTANT DE VALIDER LES CHAMPS OBLIGATOIRES
    '   Renvoi d'erreur :   -   5102 champs "Intitulé du compte" obligatoire
    '                       -   5104 champs "Siège" obligatoire
    '                       -   5105 champs "Nom du fichier" obligatoire
    '                       -   5701 Intitulé du compte déjà utilisé
    '                       -   5601 RIB invalide
    '******************************************************************************************************************
    Private Function TestValidationChamps() As Integer
        Dim strSql As String
        ' The settings file sits in the application folder; only the EmpecherSaisieBicIncoherent
        ' flag is read from it below.
        Dim PosIniCom As New GestionFichierIni(My.Application.Info.DirectoryPath + "\bpeuro.ini")
        ' blnDomi is true when any transfer type except the domestic ones is ticked, and it
        ' selects MajRib or MajIban; because later checks read both the RIB and IBAN boxes, this
        ' call must stay ahead of them.
        Dim blnDomi As Boolean = chkVirEur.Checked Or chkVirInt.Checked Or chkSwift.Checked Or chkSCT.Checked Or chkSDD.Checked Or chkSDD_B2B.Checked Or chkSMR.Checked
        'recup de l'iban dans les textedit iban1 à 8
        If blnDomi Then
            MajRib()
        Else
            MajIban()
        End If

        ' The first failing rule wins, so the code returned and the focused control always belong
        ' to the earliest check; moving these blocks changes which error the user sees.
        If txtIntitule.Text = "" Then
            txtIntitule.Focus()
            Return 5102
        End If
        ' A company must be chosen in the lookup; an empty selection returns 8148.
        If LookUpEditSociete.EditValue Is Nothing Then
            LookUpEditSociete.Focus()
            Return 8148
        End If
        If txtAgence.Text = "" Then
            txtAgence.Focus()
            Return 5103
        End If

        ' The BIC/IBAN coherence test only runs when the ini flag is on and the first two IBAN
        ' boxes are both filled; a non-Nothing message means a mismatch, which is shown here
        ' before -2 is returned.
        If CBool(PosIniCom.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", True)) Then
            If Not TurboDLL.General.IsEmpty(txtIban2.Text) AndAlso Not TurboDLL.General.IsEmpty(txtIban1.Text) Then
                Dim strIbanSaisi As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text
                Dim strMsg As String = General.GeneralControlerBicIban(strIbanSaisi, CStr(txtCodeBIC.Text), True)
                If strMsg IsNot Nothing Then
                    Alerte1.AlerteAfficherMessage(0, strMsg)
                    Return -2
                End If
            End If
        End If
        ' The file name is required for every flux type except SMR, while the head office (next
        ' block) is only required for the domestic types and the two transfer boxes, not SWIFT,
        ' SCT or SDD.
        If (chkPrelevements.Checked Or chkVirements.Checked Or chkPortefeuille.Checked Or chkVirEur.Checked Or chkVirInt.Checked Or chkSwift.Checked Or chkSCT.Checked Or chkSDD.Checked Or chkSDD_B2B.Checked) Then
            If txtNomFichier.Text = "" Then
                txtNomFichier.Focus()
                Return 5105
            End If

        End If
        If (chkPrelevements.Checked Or chkVirements.Checked Or chkPortefeuille.Checked Or chkVirEur.Checked Or chkVirInt.Checked) Then
            If txtSiege.Text = "" Then
                txtSiege.Focus()
                Return 5104
            End If
        End If
        ' With SWIFT ticked, an empty debiting bank is reported here, and the MT101 tab is
        ' selected first so that the focused control is visible.
        If chkSwift.Checked Then
            If cbosBanqueDebiter.Text = "" Then
                TabControl1.SelectedTabPage = TabPageMT101
                cbosBanqueDebiter.Focus()
                Return 5108
            End If
        End If

        'start SEPA 02/05/2014 pour certains types de virement remontés par La Banque Postale il faut que l'IBAN ait une longeur et une clé valide
        If (chkVirEur.Checked Or chkVirInt.Checked Or chkSwift.Checked Or chkSCT.Checked Or chkSDD.Checked Or chkSDD_B2B.Checked) Then
            ' recup de l'Iban dans la txtIban
            'verification de la clé Iban
            'verification presence et lg du Bic
            Dim strIban As String
            Dim strPays As String
            Dim strCleIban As String
            Dim strCleBic As String
            ' The IBAN is the eight boxes joined and must total exactly 27 characters, for
            ' instance six boxes of 4 plus one of 3 with the last empty; GeneralControlerIban must
            ' then return "97", otherwise 5602 is returned.
            strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text
            If strIban.Length <> 27 Then
                txtIban2.Focus()
                Return 5306
            End If
            strCleIban = TurboDLL.General.GeneralControlerIban(strIban)
            If strCleIban <> "97" Then
                txtIban2.Focus()
                Return 5602
            End If

            ' This is only reached when the IBAN passed; a BIC rejected by GeneralControlerBIC
            ' returns 5603.
            If Not General.GeneralControlerBIC(txtCodeBIC.Text) Then
                txtCodeBIC.Focus()
                Return 5603
            End If
        Else

            'start SEPA 16/03/2014 RIB 23 caractères + controle clé rib
            Dim strRibChaine As String = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
            ' Only the total length of the four RIB boxes is tested, so a character missing from
            ' one box can be made up by an extra one in another; the key check must then return
            ' "97", else 5601.
            If strRibChaine.Length <> 23 Then
                txtnumRib1.Focus()
                Return 5305
            End If
            Dim strCleRib As String = TurboDLL.General.GeneralControlerRib(strRibChaine)
            If strCleRib <> "97" Then
                txtnumRib1.Focus()
                Return 5601
            End If
            'end SEPA 16/03/2014
        End If

        ' The direct debit number is required as soon as its box is ticked.
        If chkPrelevements.Checked And txtPrelevements.Text = "" Then
            TabControl1.SelectedTabPage = TabPageDomestique
            txtPrelevements.Focus()
            Return 5106
        End If

        '---> Test SDD B2C
        If chkSDD.Checked Then
            ' The B2C identifier must have at least 5 characters. When its first two characters
            ' are FR, characters 5 to 7 are dropped before the key check: "FR12ZZZ123456" gives
            ' Left 4 = "FR12" and Mid from 8 = "123456", so "FR12123456" is tested.
            If txtSDD.Text.Length < 5 Then
                TabControl1.SelectedTabPage = TabPageDomestique
                txtSDD.Focus()
                Return 5117
            End If
            If TurboDLL.General.CutString(txtSDD.Text, 2).ToUpper = "FR" Then
                '--> [09/10/2015] Modif de TEC-1421 (emission IBAN)
                If TurboDLL.General.GeneralControlerIban(Strings.Left(txtSDD.Text, 4) & Mid(txtSDD.Text, 8)) <> "97" Then
                    txtSDD.Focus()
                    Return 5617
                End If
            End If
        End If

        '---> Test SDD B2B
        If chkSDD_B2B.Checked Then
            ' The B2B identifier follows the same rules and returns the same codes 5117 and 5617,
            ' so only the focused control tells which of the two identifiers failed.
            If txtSDDB2B.Text.Length < 5 Then
                TabControl1.SelectedTabPage = TabPageDomestique
                txtSDDB2B.Focus()
                Return 5117
            End If
            If TurboDLL.General.CutString(txtSDDB2B.Text, 2).ToUpper = "FR" Then
                '--> [09/10/2015] Modif de TEC-1421 (emission IBAN)
                If TurboDLL.General.GeneralControlerIban(Strings.Left(txtSDDB2B.Text, 4) & Mid(txtSDDB2B.Text, 8)) <> "97" Then
                    txtSDDB2B.Focus()
                    Return 5617
                End If
            End If
        End If

        If chkSMR.Checked Then
            ' SMR needs an ICQX of at least 5 characters (5118) and a QXBAN of at least 3
            ' characters (5119); the length test uses the untrimmed value, while the key check
            ' uses the trimmed one and returns 56021 on failure.
            If txtSEPAmailICQX.Text.Length < 5 Then
                TabControl1.SelectedTabPage = TabPageSMR
                txtSEPAmailICQX.Focus()
                Return 5118
            End If
            If TurboDLL.General.IsEmpty(RecupererQXBAN) OrElse RecupererQXBAN().Length < 3 Then
                txtQXBANCle.Focus()
                Return 5119
            Else
                Dim strQXBAN As String = RecupererQXBAN().Trim
                Dim strCleIban As String = TurboDLL.General.GeneralControlerIban(strQXBAN)
                If strCleIban <> "97" Then
                    txtQXBANCle.Focus()
                    Return 56021
                End If

            End If
        End If

        ' The fees IBAN is only checked for international transfers that have a fees account
        ' selected; it follows the same 27-character rule (5329) and key rule (5614) as the main
        ' IBAN.
        If chkVirInt.Checked AndAlso cbosCompteFrais.Text <> "" Then
            'recup de l'iban dans les textedit iban1 à 8
            Dim strIban As String
            Dim strCleIban As String
            Dim strIbanFrais As String = txtIbanFrais1.Text + txtIbanFrais2.Text + txtIbanFrais3.Text + txtIbanFrais4.Text + txtIbanFrais5.Text + txtIbanFrais6.Text + txtIbanFrais7.Text + txtIbanFrais8.Text
            If strIbanFrais.Length <> 27 Then
                txtIbanFrais2.Focus()
                Return 5329
            Else
                strCleIban = TurboDLL.General.GeneralControlerIban(strIbanFrais)
                If strCleIban <> "97" Then       'contrôle clé IBAN
                    txtIbanFrais2.Focus()
                    Return 5614
                End If
            End If
        End If

        If chkSwift.Checked Then
            If cbosBanqueDebiter.Text = "" Then
                TabControl1.SelectedTabPage = TabPageMT101
                cbosBanqueDebiter.Focus()
                Return 5112
            End If
            ' The debiting country is mandatory, and its selected value drives the European IBAN
            ' rule below.
            If cboCodePaysDebiter.Text = "" Then
                TabControl1.SelectedTabPage = TabPageMT101
                cboCodePaysDebiter.Focus()
                Return 5113
            End If

            ' InStr returns 0 when the selected country value is not found in
            ' gstrListePaysEuropeens; any match forces the IBAN radio button when IBAN entry is
            ' globally required, else 5114.
            If gblnSaisieIBANObligatoire Then
                If InStr(gstrListePaysEuropeens, cboCodePaysDebiter.SelectedValue) = 0 Then
                    'Pays non européen 
                Else
                    If radIBANDebiter.Checked = False Then
                        TabControl1.SelectedTabPage = TabPageMT101
                        Return 5114
                    End If
                End If
            End If

            ' The debiting BIC must have exactly 8 or 11 characters; a 10-character code returns
            ' 5603.
            If txtCodeBicDebiter.Text.Length <> 8 And txtCodeBicDebiter.Text.Length <> 11 Then
                TabControl1.SelectedTabPage = TabPageMT101
                txtCodeBicDebiter.Focus()
                Return 5603
            End If

            ' TransformeCStr turns the selected currency into text, and an empty result returns
            ' 5110.
            If TransformeCStr(cboDeviseDebiter.SelectedValue) = "" Then
                TabControl1.SelectedTabPage = TabPageMT101
                cboDeviseDebiter.Focus()
                Return 5110
            End If

            ' The key check applies only in IBAN mode; the BBAN and free modes just require the
            ' first BBAN box to be filled (5615).
            Dim strIbanDebit As String = RecupererIbanBbanDebiter()
            If radIBANDebiter.Checked Then
                Dim strCleIban As String = TurboDLL.General.GeneralControlerIban(strIbanDebit)
                If strCleIban <> "97" Then       'contrôle clé IBAN
                    TabControl1.SelectedTabPage = TabPageMT101
                    txtIbanDebiter2.Focus()
                    Return 5602
                End If
            Else
                'debug 10/02/2014
                If radBBANDebiter.Checked OrElse radLibreDebiter.Checked Then
                    If txtBbanDebiter0.Text.Length = 0 Then
                        TabControl1.SelectedTabPage = TabPageMT101
                        txtBbanDebiter0.Focus()
                        Return 5615
                    End If
                End If
            End If
        End If

        ' Single quotes in the title are doubled so that they stay inside the SQL literal; the
        ' search is limited to the selected company and excludes the account being edited
        ' (intIdCompte).
        strSql = "SELECT DOS_INTITULE, DOS_DEVISE, SOC_CODE, DOS_CODE, DOS_NOMFIC " & _
        "from DOMICILIATION_SOCIETE " & _
        " WHERE DOS_INTITULE = '" & txtIntitule.Text.Replace("'", "''") & "' " & _
        " AND SOC_CODE = " & gintSocieteSelectionne & _
        " AND DOS_CODE <> " & intIdCompte & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)
        ' A Nothing table from RecupererDonneesBase returns -1 and ends validation, and any row
        ' found means the title is taken (5701).
        If objTableTemp Is Nothing Then Return -1
        If objTableTemp.Rows.Count <> 0 Then
            txtIntitule.Focus()
            Return 5701
        End If

        If txtNomFichier.Text <> "" Then
            ' The file name is checked across all companies, with no SOC_CODE filter, excluding
            ' the current account.
            strSql = "SELECT count(DOS_CODE) From DOMICILIATION_SOCIETE WHERE DOS_NOMFIC = '" & txtNomFichier.Text.Replace("'", "''") & "' AND DOS_CODE <> " & intIdCompte & ";"
            objTableTemp = Nothing
            objTableTemp = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)
            If objTableTemp Is Nothing Then Return -1
            ' A non-zero count asks the user to confirm with message 6207; No returns -2, and any
            ' other answer lets the save go ahead.
            If CInt(objTableTemp.Rows(0).Item(0)) <> 0 Then
                'demander validation
                If Alerte1.AlerteAfficherMessage(6207) = MsgBoxResult.No Then
                    txtNomFichier.Focus()
                    Return -2
                End If
            End If
        End If

        ' Reached only when no check above returned.
        Return 0
    End Function
#End Region

#Region "Test de modifications des champs"

    '******************************************************************************************************************
    '   FONCTION PERMETTANT DE DETECTER SI IL Y A EU DES CHANGEMENTS SUR LES CHAMPS
    '******************************************************************************************************************
    Private Function TestModificationChamps() As Boolean
        Dim intPos As Integer
        Dim Tab() As String

        ' The values are implicitly turned into strings, booleans included, and the order must
        ' match strTabDonneesInitialesForm exactly; txtNomBanque occupies two consecutive slots,
        ' which the snapshot must mirror.
        Tab = New String() {
            txtIntitule.Text, txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text,
            txtnumRib4.Text, txtIban1.Text, txtIban2.Text, txtIban3.Text, txtIban4.Text, txtIban5.Text, txtIban6.Text, txtIban7.Text, txtIban8.Text, txtAgence.Text, txtNomBanque.Text, txtNomBanque.Text,
            txtCodeBIC.Text, txtSiege.Text, txtnumFax.Text, chkPortefeuille.Checked, txtPortefeuille.Text, chkAcc.Checked, dtpDateAcc.Text,
            txtDateAcc.Text, chkVirements.Checked, txtVirements.Text, chkVirEur.Checked, txtVirEur.Text, chkRemiseExecution.Checked, chkFluxNxBP.Checked, chkPrelevements.Checked,
            txtPrelevements.Text, chkReleve.Checked, txtMontantDecouvert.getMontant, chkSCT.Checked, txtSCT.Text, chkSDD.Checked, chkSDD_B2B.Checked, txtSDD.Text, txtSDDB2B.Text,
            chkSMR.Checked, txtSEPAmailICQX.Text, chkVirInt.Checked, txtVirInt.Text, cboTypeRemise.SelectedValue, chkAncNorme.Checked, chkFluxNxBP2.Checked,
            cbosCompteFrais.SelectedValue, txtDevise.Text, txtCodePays.Text, txtIbanFrais1.Text, txtIbanFrais2.Text, txtIbanFrais3.Text, txtIbanFrais4.Text,
            txtIbanFrais5.Text, txtIbanFrais6.Text, txtIbanFrais7.Text, txtIbanFrais8.Text,
            chkSwift.Checked, txtSwift.Text, cboTypeRemiseSwift.SelectedValue, chkAncNorme2.Checked,
            cbosBanqueDebiter.Text, txtCodeBicDebiter.Text, cboCodePaysDebiter.SelectedValue, cboDeviseDebiter.SelectedValue, txtBbanDebiter0.Text, txtBbanDebiter1.Text,
            txtBbanDebiter2.Text, txtBbanDebiter3.Text, txtBbanDebiter4.Text, txtIbanDebiter1.Text, txtIbanDebiter2.Text, txtIbanDebiter3.Text, txtIbanDebiter4.Text, txtIbanDebiter5.Text,
            txtIbanDebiter6.Text, txtIbanDebiter7.Text, txtIbanDebiter8.Text, txtIbanDebiter9.Text, txtIbanDebiter10.Text, txtNomFichier.Text
            }

        ' Only the first Tab.Length entries of the snapshot are compared, and the first difference
        ' returns True; the snapshot must have at least that many entries or the indexing fails.
        For intPos = 0 To Tab.Length - 1
            If strTabDonneesInitialesForm(intPos) <> Tab(intPos) Then
                Return True
            End If
        Next
        ' Every position matched the snapshot, so the form is reported as unchanged.
        Return False
    End Function

#End Region


End Class
