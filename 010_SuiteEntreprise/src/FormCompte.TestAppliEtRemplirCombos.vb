' Works out which groups of bank-account settings the user changed or newly switched on, and fills
' the form's lookup combo boxes from the database. Both test functions rebuild the same 43-entry
' string snapshot from the controls, compare it position by position with the stored snapshot
' donnees, and return eleven flags, one per settings group. Each fill routine queries a database,
' keeps the resulting DataTable in a form field and rebinds one combo to it.
' blnActiverEventCboSelectChanged stays False while a combo is rebound. Several snapshot entries
' are read from these combos' Text or SelectedValue.
Imports TurboDLL.BaseDeDonnees
Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns a flag per settings group that is True when any value in that group differs from
    ''' donnees. Each comparison is an ordinal string test, so "True" against "False", or any edit
    ''' to a text box (even whitespace), sets the group's flag.
    ''' </summary>
    Private Function TestModificationAppli() As Boolean()
        ' Eleven flags, indexes 0 to 10; the explicit False assignments repeat the Boolean
        ' default.
        Dim tabBool(10) As Boolean
        tabBool(0) = False
        tabBool(1) = False
        tabBool(2) = False
        tabBool(3) = False
        tabBool(4) = False
        tabBool(5) = False
        tabBool(6) = False
        tabBool(7) = False
        tabBool(8) = False
        tabBool(9) = False
        tabBool(10) = False

        ' The eight fee-account IBAN boxes are joined with no separator and become snapshot index
        ' 26.
        Dim IbanConcat As String = Me.txtIbanFrais1.Text + Me.txtIbanFrais2.Text + Me.txtIbanFrais3.Text + Me.txtIbanFrais4.Text + Me.txtIbanFrais5.Text + Me.txtIbanFrais6.Text + Me.txtIbanFrais7.Text + Me.txtIbanFrais8.Text
        Dim strIbanBbanDebiter As String = RecupererIbanBbanDebiter()

        ' Entry order must match donnees exactly, because every test below addresses entries by
        ' index. Checkbox states become "True"/"False" through CStr. A new control must be added
        ' at the same position here, in TestAjoutAppli and wherever donnees is built.
        Dim AjoutA41 As String() = {Me.txtIntitule.Text,
            Me.txtIban2.Text + Me.txtnumRib1.Text + Me.txtnumRib2.Text + Me.txtRib3.Text + Me.txtnumRib4.Text,
            Me.txtAgence.Text,
            Me.txtNomBanque.Text,
            Me.txtSiege.Text,
            Me.txtnumFax.Text,
            CStr(Me.chkPortefeuille.Checked),
            CStr(Me.chkVirements.Checked),
            CStr(Me.chkPrelevements.Checked),
            CStr(Me.chkReleve.Checked),
            Me.txtPortefeuille.Text,
            CStr(Me.chkAcc.Checked),
            Me.txtVirements.Text,
            Me.txtPrelevements.Text,
            Me.txtNomFichier.Text,
            Me.txtCodeBIC.Text,
            CStr(Me.chkVirEur.Checked),
            Me.txtVirEur.Text,
            CStr(Me.chkRemiseExecution.Checked),
            CStr(Me.blnVerrueNBP),
            CStr(Me.blnVerrueAncNorme),
            Me.txtMontantDecouvert.getMontant(),
            CStr(Me.chkVirInt.Checked),
            Me.txtVirInt.Text,
            CStr(Me.cboTypeRemise.SelectedValue),
            Me.cbosCompteFrais.Text,
            IbanConcat,
            CStr(Me.chkSwift.Checked),
            Me.txtSwift.Text,
            CStr(Me.cboTypeRemiseSwift.SelectedValue),
            Me.cbosBanqueDebiter.Text,
            Me.txtCodeBicDebiter.Text,
            CStr(Me.cboCodePaysDebiter.SelectedValue),
            CStr(Me.cboDeviseDebiter.SelectedValue),
            strIbanBbanDebiter,
            CStr(Me.chkSCT.Checked),
            Me.txtSCT.Text,
            CStr(Me.chkSDD.Checked),
            CStr(Me.chkSDD_B2B.Checked),
            Me.txtSDD.Text,
            CStr(Me.chkSMR.Checked),
            Me.txtSEPAmailICQX.Text,
            Me.txtSDDB2B.Text}

        ' Group 0 pairs the portfolio checkbox (6) with its text (10) and chkAcc (11).
        If donnees(6) <> AjoutA41(6) Or donnees(10) <> AjoutA41(10) Or donnees(11) <> AjoutA41(11) Then
            tabBool(0) = True
        End If
        If donnees(7) <> AjoutA41(7) Or donnees(12) <> AjoutA41(12) Then
            tabBool(1) = True
        End If
        If donnees(8) <> AjoutA41(8) Or donnees(13) <> AjoutA41(13) Then
            tabBool(2) = True
        End If
        ' Group 3 pairs the statement checkbox (9) with blnVerrueAncNorme (20).
        If donnees(9) <> AjoutA41(9) Or donnees(20) <> AjoutA41(20) Then
            tabBool(3) = True
        End If
        ' Group 4 covers the euro transfer checkbox and text, the execution-date checkbox and
        ' blnVerrueNBP (16 to 19).
        If donnees(16) <> AjoutA41(16) Or donnees(17) <> AjoutA41(17) Or donnees(18) <> AjoutA41(18) Or donnees(19) <> AjoutA41(19) Then
            tabBool(4) = True
        End If
        If donnees(35) <> AjoutA41(35) Or donnees(36) <> AjoutA41(36) Then
            tabBool(7) = True
        End If
        ' SDD (37) goes with txtSDD (39), SDD B2B (38) with txtSDDB2B (42), and SMR (40) with the
        ' SEPAmail ICQX text (41), so the indexes are not consecutive.
        If donnees(37) <> AjoutA41(37) Or donnees(39) <> AjoutA41(39) Then
            tabBool(8) = True
        End If
        If donnees(38) <> AjoutA41(38) Or donnees(42) <> AjoutA41(42) Then
            tabBool(9) = True
        End If
        If donnees(40) <> AjoutA41(40) Or donnees(41) <> AjoutA41(41) Then
            tabBool(10) = True
        End If

        ' Group 5 spans 22 to 26: the international transfer checkbox and text, the remittance
        ' type, the fee account name and the fee IBAN. The loop stops at the first difference
        ' because one is enough to set the flag.
        For i As Integer = 22 To 26
            If donnees(i) <> AjoutA41(i) Then
                tabBool(5) = True
                Exit For
            End If
        Next

        ' Group 6 spans 27 to 34, from the SWIFT checkbox through the debit bank, BIC, country,
        ' currency and debit IBAN/BBAN. Indexes 0 to 5, 14, 15 and 21 belong to no group, so
        ' changing them sets no flag here.
        For i As Integer = 27 To 34
            If donnees(i) <> AjoutA41(i) Then
                tabBool(6) = True
                Exit For
            End If
        Next

        Return tabBool

    End Function

    ''' <summary>
    ''' Returns a flag per group that is True only when the group's head checkbox was unchecked in
    ''' donnees and is checked now. It answers whether a group was switched on, not whether it
    ''' changed.
    ''' </summary>
    Private Function TestAjoutAppli() As Boolean()
        Dim resultats(10) As Boolean
        resultats(0) = False
        resultats(1) = False
        resultats(2) = False
        resultats(3) = False
        resultats(4) = False
        resultats(5) = False
        resultats(6) = False
        resultats(7) = False
        resultats(8) = False
        resultats(9) = False
        resultats(10) = False

        Dim IbanConcat As String = Me.txtIbanFrais1.Text + Me.txtIbanFrais2.Text + Me.txtIbanFrais3.Text + Me.txtIbanFrais4.Text + Me.txtIbanFrais5.Text + Me.txtIbanFrais6.Text + Me.txtIbanFrais7.Text + Me.txtIbanFrais8.Text
        Dim strIbanBbanDebiter As String = RecupererIbanBbanDebiter()

        Dim tab As String() = {Me.txtIntitule.Text,
            Me.txtIban2.Text + Me.txtnumRib1.Text + Me.txtnumRib2.Text + Me.txtRib3.Text + Me.txtnumRib4.Text,
            Me.txtAgence.Text,
            Me.txtNomBanque.Text,
            Me.txtSiege.Text,
            Me.txtnumFax.Text,
            CStr(Me.chkPortefeuille.Checked),
            CStr(Me.chkVirements.Checked),
            CStr(Me.chkPrelevements.Checked),
            CStr(Me.chkReleve.Checked),
            Me.txtPortefeuille.Text,
            CStr(Me.chkAcc.Checked),
            Me.txtVirements.Text,
            Me.txtPrelevements.Text,
            Me.txtNomFichier.Text,
            Me.txtCodeBIC.Text,
            CStr(Me.chkVirEur.Checked),
            Me.txtVirEur.Text,
            CStr(Me.chkRemiseExecution.Checked),
            CStr(Me.blnVerrueNBP),
            CStr(Me.blnVerrueAncNorme),
            Me.txtMontantDecouvert.getMontant(),
            CStr(Me.chkVirInt.Checked),
            Me.txtVirInt.Text,
            CStr(Me.cboTypeRemise.SelectedValue),
            Me.cbosCompteFrais.Text,
            IbanConcat,
            CStr(Me.chkSwift.Checked),
            Me.txtSwift.Text,
            CStr(Me.cboTypeRemiseSwift.SelectedValue),
            Me.cbosBanqueDebiter.Text,
            Me.txtCodeBicDebiter.Text,
            CStr(Me.cboCodePaysDebiter.SelectedValue),
            CStr(Me.cboDeviseDebiter.SelectedValue),
            strIbanBbanDebiter,
            CStr(Me.chkSCT.Checked),
            Me.txtSCT.Text,
            CStr(Me.chkSDD.Checked),
            CStr(Me.chkSDD_B2B.Checked),
            Me.txtSDD.Text,
            CStr(Me.chkSMR.Checked),
            Me.txtSEPAmailICQX.Text,
            Me.txtSDDB2B.Text}

        ' Not binds tighter than And, so this reads (Not stored) And current. Example: donnees(6)
        ' = "False" and tab(6) = "True" gives True And True, so flag 0 is set; "True"/"True" gives
        ' False. And does not short-circuit, so both CBool calls always run, and a stored value
        ' that is not Boolean text raises InvalidCastException.
        If Not CBool(donnees(6)) And CBool(tab(6)) Then resultats(0) = True
        If Not CBool(donnees(7)) And CBool(tab(7)) Then resultats(1) = True
        If Not CBool(donnees(8)) And CBool(tab(8)) Then resultats(2) = True
        If Not CBool(donnees(9)) And CBool(tab(9)) Then resultats(3) = True
        If Not CBool(donnees(16)) And CBool(tab(16)) Then resultats(4) = True
        ' The group heads are the first index of each range tested in TestModificationAppli: 22
        ' for group 5 and 27 for group 6.
        If Not CBool(donnees(22)) And CBool(tab(22)) Then resultats(5) = True
        If Not CBool(donnees(27)) And CBool(tab(27)) Then resultats(6) = True
        If Not CBool(donnees(35)) And CBool(tab(35)) Then resultats(7) = True

        ' Group heads 37, 38 and 40 are the SDD, SDD B2B and SMR checkboxes.
        If Not CBool(donnees(37)) And CBool(tab(37)) Then resultats(8) = True
        If Not CBool(donnees(38)) And CBool(tab(38)) Then resultats(9) = True

        If Not CBool(donnees(40)) And CBool(tab(40)) Then resultats(10) = True


        Return resultats
    End Function

#Region "Remplir Combo"

    ''' <summary>
    ''' Loads the remittance structure codes and binds them to cboTypeRemise, showing the label and
    ''' using the code as SelectedValue.
    ''' </summary>
    Private Sub RemplirComboTypeRemise()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String

        strRequeteSQL = "SELECT STR_CODE, STR_LIBELLE" _
                 & " FROM STRUCT_REMISE ;"

        ' If the query returns Nothing, the combo keeps its previous binding.
        Me.objTableTypesRemises = Nothing
        Me.objTableTypesRemises = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableTypesRemises Is Nothing Then
            Me.cboTypeRemise.DataSource = Nothing
            Me.cboTypeRemise.DataSource = Me.objTableTypesRemises
            Me.cboTypeRemise.DisplayMember = "STR_LIBELLE"
            Me.cboTypeRemise.ValueMember = "STR_CODE"
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Runs the same query as RemplirComboTypeRemise and stores the result in the same
    ''' objTableTypesRemises field. After both have run, the field holds whichever table was loaded
    ''' last.
    ''' </summary>
    Private Sub RemplirComboTypeRemiseSwift()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String

        strRequeteSQL = "SELECT STR_CODE, STR_LIBELLE" _
                 & " FROM STRUCT_REMISE ;"

        Me.objTableTypesRemises = Nothing
        Me.objTableTypesRemises = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableTypesRemises Is Nothing Then
            Me.cboTypeRemiseSwift.DataSource = Nothing
            Me.cboTypeRemiseSwift.DataSource = Me.objTableTypesRemises
            Me.cboTypeRemiseSwift.DisplayMember = "STR_LIBELLE"
            Me.cboTypeRemiseSwift.ValueMember = "STR_CODE"
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Lists the distinct French fee accounts by name and IBAN from the company module database,
    ''' and binds them to cbosCompteFrais.
    ''' </summary>
    Public Sub RemplirComboComptesFrais()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String
        Dim objNouvelEnregistrement As DataRow
        strRequeteSQL = "SELECT DISTINCT DOS_FRAIS_INTITULE , DOS_FRAIS_IBAN" _
                 & " FROM DOMICILIATION_SOCIETE  WHERE DOS_FRAIS_INTITULE <> '' and DOS_FRAIS_CODE_PAYS = 'FR' ORDER BY DOS_FRAIS_INTITULE , DOS_FRAIS_IBAN ;"


        Me.objTableComptesFrais = Nothing
        Me.objTableComptesFrais = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableComptesFrais Is Nothing Then
            ' A "Nouveau....." row is appended after the sorted rows, and only when the query
            ' returned at least one row. Its IBAN is left null.
            If objTableComptesFrais.Rows.Count <> 0 Then
                objNouvelEnregistrement = objTableComptesFrais.NewRow()
                objNouvelEnregistrement("DOS_FRAIS_INTITULE") = "Nouveau....."
                objTableComptesFrais.Rows.Add(objNouvelEnregistrement)
            End If

            Me.cbosCompteFrais.DataSource = Nothing
            Me.cbosCompteFrais.DataSource = Me.objTableComptesFrais
            Me.cbosCompteFrais.DisplayMember = "DOS_FRAIS_INTITULE"
            ' Value and display are both the account name, so SelectedValue is the name itself.
            Me.cbosCompteFrais.ValueMember = "DOS_FRAIS_INTITULE"
            ' Index -1 leaves nothing selected after binding, so the combo text starts empty.
            Me.cbosCompteFrais.SelectedIndex = -1
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Lists debit banks from COMPTE_RFT, keeping rows with a non-empty bank name, and binds them
    ''' to cbosBanqueDebiter.
    ''' </summary>
    Public Sub RemplirComboBanqueDebiter()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String
        Dim objNouvelEnregistrement As DataRow

        ' BQE_NOM, BQE_BIC and DOS_CODEPAYS are aliases that duplicate existing columns, so the
        ' bound rows can also be read under those names.
        strRequeteSQL = "SELECT DOS_CODE, DOS_BANQUE_RFT, DOS_BANQUE_RFT AS BQE_NOM, DOS_BIC_RFT, DOS_BIC_RFT AS BQE_BIC, " _
                & " DOS_CODEPAYS_RFT, DOS_CODEPAYS_RFT as DOS_CODEPAYS, DOS_DEVISE_RFT, DOS_IBAN_RFT, DOS_TYPE_RFT FROM COMPTE_RFT" _
                & " WHERE DOS_BANQUE_RFT <> ''" _
                & " ORDER BY DOS_BANQUE_RFT;"


        Me.objTableBanqueDebiter = Nothing
        Me.objTableBanqueDebiter = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableBanqueDebiter Is Nothing Then
            If objTableBanqueDebiter.Rows.Count <> 0 Then
                ' As with fee accounts, the "Nouveau....." row is added last and only when rows
                ' exist. Its DOS_CODE, which is the ValueMember, stays null.
                objNouvelEnregistrement = objTableBanqueDebiter.NewRow()
                objNouvelEnregistrement("DOS_BANQUE_RFT") = "Nouveau....."
                objTableBanqueDebiter.Rows.Add(objNouvelEnregistrement)
            End If

            Me.cbosBanqueDebiter.DataSource = Nothing
            Me.cbosBanqueDebiter.DataSource = Me.objTableBanqueDebiter
            Me.cbosBanqueDebiter.DisplayMember = "DOS_BANQUE_RFT"
            Me.cbosBanqueDebiter.ValueMember = "DOS_CODE"
            Me.cbosBanqueDebiter.SelectedIndex = -1
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Loads countries with their currency ISO code by joining PAYS to DEVISE, leaving out the '**'
    ''' entry. The combo's SelectedValue is the country ISO code, which becomes snapshot index 32.
    ''' </summary>
    Private Sub RemplirComboPays()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String

        strRequeteSQL = "SELECT PAYS.DEV_ISO_PAYS, PAYS.DEV_INTITULE_PAYS, DEVISE.DEV_ISO_DEVISE " _
                & " FROM PAYS, DEVISE WHERE DEV_ISO_PAYS <> '**' AND PAYS.ID_DEVISE = DEVISE.ID_DEVISE " _
                & " ORDER BY DEV_INTITULE_PAYS;"

        Me.objTableCodesPays = Nothing
        Me.objTableCodesPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableCodesPays Is Nothing Then
            Me.cboCodePaysDebiter.DataSource = Nothing
            Me.cboCodePaysDebiter.DataSource = Me.objTableCodesPays
            ' The literals are already upper case, so ToUpper does not change the column names.
            Me.cboCodePaysDebiter.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            Me.cboCodePaysDebiter.ValueMember = "DEV_ISO_PAYS".ToUpper
            Me.cboCodePaysDebiter.SelectedIndex = -1
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Loads currencies with their decimal count for cboDeviseDebiter. SelectedValue is the ISO
    ''' currency code, which becomes snapshot index 33.
    ''' </summary>
    Private Sub RemplirComboDevise()

        Me.blnActiverEventCboSelectChanged = False

        Dim strRequeteSQL As String

        ' The & concatenates inside the SQL itself, so a currency with code X and label Y displays
        ' as "X : Y". DISTINCT applies to the whole row: decimals, label and code.
        strRequeteSQL = "SELECT DISTINCT DEV_DECIMALE, DEV_ISO_DEVISE & ' : ' & DEV_INTITULE_DEVISE AS DEV_INTITULE_DEVISE2, DEV_ISO_DEVISE FROM DEVISE WHERE DEV_ISO_DEVISE <> '**' ORDER BY DEV_ISO_DEVISE;"

        Me.objTableDevises = Nothing
        Me.objTableDevises = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        If Not Me.objTableDevises Is Nothing Then
            Me.cboDeviseDebiter.DataSource = Nothing
            Me.cboDeviseDebiter.DataSource = Me.objTableDevises
            Me.cboDeviseDebiter.DisplayMember = "DEV_INTITULE_DEVISE2".ToUpper
            Me.cboDeviseDebiter.ValueMember = "DEV_ISO_DEVISE".ToUpper
            Me.cboDeviseDebiter.SelectedIndex = -1
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub
#End Region

End Class
