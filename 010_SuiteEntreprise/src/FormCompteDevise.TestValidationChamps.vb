' Checks the bank account entry form before it is saved, running each rule in a fixed order and
' returning the code of the first rule that fails, 0 when every rule passes, -1 when a database
' query returns Nothing, or -2 when the user declines a duplicate file name. Along the way it
' moves focus to the faulty control, can switch the SEPA tab page, and clears the text of disabled
' IBAN segment boxes. One country-format table is loaded once into a sorted DataView and shared by
' the three IBAN length checks: main account, fees account and debited account. The two uniqueness
' queries on DOMICILIATION_SOCIETE run only after all form rules have passed.
Imports TurboDLL
Imports TurboDll.AccesModules

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Contrôle de la cohérence les informations"

    ''' <summary>
    ''' Permet de contrôler la cohérence des informations saisies
    ''' </summary>
    ''' <returns>Un code de contrôle</returns>
    Private Function TestValidationChamps() As Integer

        'Case 1 '5115
        If Me.chkVirInt.Checked = False And Me.chkReleve.Checked = False And Me.chkSwift.Checked = False And Me.chkSDD.Checked = False And Me.ChkSCT.Checked = False And Me.chkSMR.Checked = False Then
            ' Only these six checkboxes are tested, so a form where chkSDD_B2B is the only ticked
            ' box still stops here.
            Return 5115
        End If

        'Case 2 '5102
        If Me.txtIntitule.Text = "" Then
            Me.txtIntitule.Focus()
            Return 5102
        End If

        'COD001-Gestion multi sociétés- Vérification obligation de
        'saisir une société liée lorsqu'on est dans le contexte groupe
        'Case 2 '8148
        If Me.LookUpEditSociete.Visible Then
            ' The company rule applies only while the lookup editor is visible; when it is hidden
            ' the rule is skipped whatever EditValue holds.
            If Me.LookUpEditSociete.EditValue Is Nothing Then
                Me.LookUpEditSociete.Focus()
                Return 8148
            End If
        End If
        'COD001

        'Case 3 '5110
        If TransformeCStr(Me.cboDevise.SelectedValue, False, True) = "" Then
            Me.cboDevise.Focus()
            Return 5110
        End If

        Dim vue As DataView
        Dim tabl As DataTable
        Dim strReq As String

        'Traitement controle IBAN
        Dim intLgIban As Integer
        Dim strIbanSaisie As String
        Dim strControleIban As String
        Dim intLgNumeroCompte As Integer
        Dim intIndexPaysIban As Integer

        'Recupération de la longueur des pays
        strReq = " SELECT CBF_PAYS, " _
        & "(COMPTEB_FORMAT.CBF_P1_L_MAX + COMPTEB_FORMAT.CBF_P2_L_MAX + COMPTEB_FORMAT.CBF_P3_L_MAX + COMPTEB_FORMAT.CBF_P4_L_MAX + COMPTEB_FORMAT.CBF_IBAN) as IBAN " _
        & "FROM COMPTEB_FORMAT ; "
        ' The new DataTable is replaced at once by the query result, which may be Nothing; in that
        ' case vue stays Nothing and every Find below is replaced by -1.
        tabl = New DataTable
        ' Each row pairs a country with the sum of its four part maximum lengths plus CBF_IBAN;
        ' for example parts of 5, 5, 11 and 2 with CBF_IBAN 4 give an expected length of 27.
        tabl = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        vue = Nothing
        If Not tabl Is Nothing Then
            vue = New DataView(tabl)
            ' DataView.Find searches on the sort key, so this sort on CBF_PAYS is what lets the
            ' lookups below find rows by country code.
            vue.Sort = "CBF_PAYS"
        End If

        ' Read before the radio test because RecupererIbanBban serves both branches; only the IBAN
        ' branch below uses it.
        strIbanSaisie = RecupererIbanBban().Trim()

        If Me.radIBAN.Checked = True Then

            ' Find returns -1 when the selected country is absent, as does a failed query.
            intIndexPaysIban = If(vue Is Nothing, -1, vue.Find(Me.cboCodePaysBanque.SelectedValue))
            ' A length of zero means the country is unknown, and the length comparison below is
            ' then skipped entirely.
            intLgIban = 0

            If intIndexPaysIban >= 0 Then
                intLgIban = Convert.ToInt32(vue(intIndexPaysIban).Item("IBAN").ToString())
            Else
                intLgIban = 0
            End If


            ' Disabled segments are blanked so that text left over from another country's layout
            ' is not counted in the length sum; this changes the form itself.
            If Me.txtIban3.Enabled = False Then
                Me.txtIban3.Text = ""
            End If

            If Me.txtIban4.Enabled = False Then
                Me.txtIban4.Text = ""
            End If

            If Me.txtIban5.Enabled = False Then
                Me.txtIban5.Text = ""
            End If

            If Me.txtIban6.Enabled = False Then
                Me.txtIban6.Text = ""
            End If

            If Me.txtIban7.Enabled = False Then
                Me.txtIban7.Text = ""
            End If

            If Me.txtIban8.Enabled = False Then
                Me.txtIban8.Text = ""
            End If

            If Me.txtIban9.Enabled = False Then
                Me.txtIban9.Text = ""
            End If


            ' The nine segments are joined and measured; with an expected length of 27 and 26
            ' characters typed, the method returns 5306.
            intLgNumeroCompte = (Me.txtIban1.Text & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text).Length
            If intLgIban <> 0 Then
                If intLgNumeroCompte <> intLgIban Then
                    Me.txtIban2.Focus()
                    Return 5306
                End If
            End If

            ' The checksum result is compared as a string, and any value other than "97" is
            ' treated as a failure.
            strControleIban = GeneralControlerIban(strIbanSaisie)
            If strControleIban <> "97" Then
                Me.txtIban2.Focus()
                Return 5602
            End If

            'Controle du RIB si le compte du compte est indiqué via le format BBAN
        Else
            ' In BBAN mode the whole account group box and the bank country go to
            ' GeneralControlBban, which gives the pass or fail result.
            If GeneralControlBban((Me.gbxCompteBancaire), Me.cboCodePaysBanque.SelectedValue, "") = False Then
                Me.txtBban1.Focus()
                Return 5615
            End If
        End If

        'Case 4 
        If Me.cbosBanque.Text = "" Then
            Me.cbosBanque.Focus()
            Return 5108
        End If

        'Case 5
        If Me.cboCodePaysBanque.Text = "" Then
            Me.cboCodePaysBanque.Focus()
            Return 5109
        End If

        ' The IBAN obligation and BIC rules apply only when at least one of these four
        ' applications is ticked.
        If Me.chkVirInt.Checked = True Or Me.chkSwift.Checked = True Or Me.chkSDD.Checked = True Or Me.ChkSCT.Checked = True Then

            'Case 6
            '28/05/08
            If gblnSaisieIBANObligatoire = True Then
                ' InStr looks for the country code as a substring of the global list and returns 0
                ' only when it is absent.
                If InStr(gstrListePaysEuropeens, Me.cboCodePaysBanque.SelectedValue) <> 0 Then
                    ' In VB And binds tighter than Or, so this fails when the main account is not
                    ' IBAN, or when a fees account is named and the fees account is not IBAN. It
                    ' returns without moving focus.
                    If Me.radIBAN.Checked = False Or Me.cbosCompteFrais.Text <> "" And Me.radIBANFrais.Checked = False Then
                        Return 5114
                    End If
                End If
            End If

            'Case 7
            If Not GeneralControlerBIC(Me.txtBIC.Text) Then
                Me.txtBIC.Focus()
                Return 5603
            End If
        End If

        If Me.chkSDD.Checked = True Then
            'Case SDD : Id Dossier Format Ibanisé + ICS
            If Me.txtSDD.Text.Length < 5 Then
                Me.TabApplicationsRattachees.SelectedTabPage = Me.TabSEPA
                Me.txtSDD.Focus()
                Return 5117
            End If
            ' Characters 5 to 7 are dropped before the checksum; for example "FR12ZZZ123456" is
            ' checked as "FR12123456". For a length of 5 to 7, Mid returns an empty tail.
            If GeneralControlerIban(Strings.Left(Me.txtSDD.Text, 4) & Mid(Me.txtSDD.Text, 8)) <> "97" Then
                Me.txtSDD.Focus()
                Return 5617
            End If
        End If

        If Me.chkSDD_B2B.Checked = True Then
            'Case SDD : Id Dossier Format Ibanisé + ICS
            If Me.txtSDDB2B.Text.Length < 5 Then
                Me.TabApplicationsRattachees.SelectedTabPage = Me.TabSEPA
                Me.txtSDDB2B.Focus()
                Return 5117
            End If
            ' The B2B identifier follows the same rule and returns the same codes as the SDD
            ' identifier, so a caller cannot tell the two apart by code.
            If GeneralControlerIban(Strings.Left(Me.txtSDDB2B.Text, 4) & Mid(Me.txtSDDB2B.Text, 8)) <> "97" Then
                Me.txtSDDB2B.Focus()
                Return 5617
            End If
        End If

        'Traitement des incohérences suite au controle des documents SEPA par MailRubis
        If Me.chkSMR.Checked = True Then
            'Case SDD : Id Dossier Format Ibanisé + ICS
            If Me.txtSEPAmailICQX.Text.Length < 5 Then
                ' The tab page is selected first so that focus lands on a control the user can
                ' see.
                Me.TabApplicationsRattachees.SelectedTabPage = Me.tabSEPAMailRubis
                Me.txtSEPAmailICQX.Focus()
                Return 5117
            End If

            'Case 7ter
            'Controle de la clé de bancarisation XRF_FF
            If TurboDLL.General.IsEmpty(RecupererQXBAN(), True) = True OrElse RecupererQXBAN().Length < 3 Then
                ' Reached when RecupererQXBAN is empty according to IsEmpty or shorter than three
                ' characters; OrElse makes sure Length is read only after the emptiness test
                ' passes.
                Me.txtQXBANCle.Focus()
                Return 5119
            End If

        End If

        'Traitement des frais de virement
        If Me.chkVirInt.Checked = True Then

            'Case 9
            'Saisie IBAN du compte de frais

            Dim strCompteFraisSaisie As String
            ' Read for both fees modes: the IBAN branch checksums it, and the BBAN branch checks
            ' its length and RIB.
            strCompteFraisSaisie = RecupererIbanBbanFrais().Trim()

            Dim intLgIbanFrais As Integer
            Dim strControleIbanFrais As String
            Dim intLgNumeroCompteFrais As Integer
            Dim intIndexPaysIbanFrais As Integer

            If Me.radIBANFrais.Checked = True Then
                ' The fees rules run only when at least one of these fees fields is filled, so a
                ' completely blank fees section passes.
                If Me.cbosCompteFrais.Text <> "" Or Me.cboDeviseFrais.Text <> "" Or Me.txtIbanFrais2.Text <> "" Or Me.txtIbanFrais3.Text <> "" Then
                    If Me.cbosCompteFrais.Text = "" Then
                        Me.cbosCompteFrais.Focus()
                        Return 5102
                    End If

                    'Case 10
                    If Me.cboDeviseFrais.Text = "" Then
                        Me.cboDeviseFrais.Focus()
                        Return 5111
                    End If

                    'TEST IBAN FRAIS

                    intIndexPaysIbanFrais = If(vue Is Nothing, -1, vue.Find(Me.cboCodesPaysFrais.SelectedValue))
                    ' This uses the same shared DataView as the main account, keyed here on the
                    ' fees country.
                    intLgIbanFrais = 0

                    If intIndexPaysIbanFrais >= 0 Then
                        intLgIbanFrais = Convert.ToInt32(vue(intIndexPaysIbanFrais).Item("IBAN").ToString())
                    Else
                        intLgIbanFrais = 0
                    End If

                    ' These blank the disabled fees segments for the same reason as the main
                    ' account, so that leftover text does not count in the length sum.
                    If Me.txtIbanFrais3.Enabled = False Then
                        Me.txtIbanFrais3.Text = ""
                    End If
                    If Me.txtIbanFrais4.Enabled = False Then
                        Me.txtIbanFrais4.Text = ""
                    End If
                    If Me.txtIbanFrais5.Enabled = False Then
                        Me.txtIbanFrais5.Text = ""
                    End If
                    If Me.txtIbanFrais6.Enabled = False Then
                        Me.txtIbanFrais6.Text = ""
                    End If
                    If Me.txtIbanFrais7.Enabled = False Then
                        Me.txtIbanFrais7.Text = ""
                    End If
                    If Me.txtIbanFrais8.Enabled = False Then
                        Me.txtIbanFrais8.Text = ""
                    End If
                    If Me.txtIbanFrais9.Enabled = False Then
                        Me.txtIbanFrais9.Text = ""
                    End If

                    intLgNumeroCompteFrais = (Me.txtIbanFrais1.Text & Me.txtIbanFrais2.Text & Me.txtIbanFrais3.Text & Me.txtIbanFrais4.Text & Me.txtIbanFrais5.Text & Me.txtIbanFrais6.Text & Me.txtIbanFrais7.Text & Me.txtIbanFrais8.Text & Me.txtIbanFrais9.Text).Length
                    If intLgIbanFrais <> 0 Then
                        If intLgNumeroCompteFrais <> intLgIbanFrais Then
                            '23/10/2008
                            Me.txtIbanFrais2.Focus()
                            ' Same length rule as the main account, returning the same code 5306.
                            Return 5306
                        End If
                    End If

                    strControleIbanFrais = GeneralControlerIban(strCompteFraisSaisie)
                    If strControleIbanFrais <> "97" Then
                        Me.txtIbanFrais2.Focus()
                        Return 5602
                    End If

                End If
            ElseIf Me.radBBANFrais.Checked = True Then
                If Me.cbosCompteFrais.Text <> "" Or Me.cboDeviseFrais.Text <> "" Or Me.txtBbanFrais1.Text <> "" Or Me.txtBbanFrais2.Text <> "" Or Me.txtBbanFrais3.Text <> "" Or Me.txtBbanFrais4.Text <> "" Then
                    If Me.cbosCompteFrais.Text = "" Then
                        Me.cbosCompteFrais.Focus()
                        Return 5102
                    End If

                    'Case 10
                    If Me.cboDeviseFrais.Text = "" Then
                        Me.cboDeviseFrais.Focus()
                        Return 5111
                    End If


                    ' This uses the main bank country, not the fees country; for any other country
                    ' the fees BBAN is accepted without a length or RIB check.
                    If TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" Then
                        'Controle du RIB si le compte du compte est indiqué via le format BBAN
                        If strCompteFraisSaisie.Length <> 23 Then
                            Me.txtBbanFrais1.Focus()
                            ' After Trim, the fees BBAN must be exactly 23 characters before the
                            ' RIB check is attempted.
                            Return 5616
                        End If

                        Dim strControleRibFrais As String
                        strControleRibFrais = GeneralControlerRib(strCompteFraisSaisie)

                        ' Same "97" convention as the IBAN checks, applied through
                        ' GeneralControlerRib.
                        If strControleRibFrais <> "97" Then
                            Me.txtBbanFrais1.Focus()
                            Return 5616
                        End If
                    End If

                End If
            End If

        End If


        'Test de la banque crediteur
        If Me.chkSwift.Checked = True Then
            'Case 12
            If Me.cbosBanqueDebiter.Text = "" Then
                Me.cbosBanqueDebiter.Focus()
                ' The debited bank's name and country are required only when Swift is ticked.
                Return 5112
            End If

            'Case 13
            If Me.cboCodePaysDebiter.Text = "" Then
                Me.cboCodePaysDebiter.Focus()
                Return 5113
            End If

            'Case 14
            '28/05/08
            If gblnSaisieIBANObligatoire = True Then
                If InStr(gstrListePaysEuropeens, Me.cboCodePaysDebiter.SelectedValue) <> 0 Then
                    If Me.radIBANDebiter.Checked = False Then
                        ' Same European-country rule as for the main account, applied to the
                        ' debited side; it also returns without moving focus.
                        Return 5114
                    End If
                End If
            End If

            ' Here the BIC is checked only by length, accepting exactly 8 or 11 characters, and
            ' GeneralControlerBIC is not called.
            If Me.txtBICDebiter.Text.Length <> 8 And Me.txtBICDebiter.Text.Length <> 11 Then
                Me.txtBICDebiter.Focus()
                Return 5603
            End If

            'Case 15
            If TransformeCStr(Me.cboDeviseDebiter.SelectedValue, False, True) = "" Then
                Me.cboDeviseDebiter.Focus()
                Return 5110
            End If


            'TEST IBAN CREDITEUR
            Dim strCompteDebiterSaisie As String
            strCompteDebiterSaisie = RecupererIbanBbanDebiter().Trim()

            Dim intLgIbanDebiter As Integer
            Dim strControleIbanDebiter As String
            Dim intLgNumeroCompteDebiter As Integer
            Dim intIndexPaysIbanDebiter As Integer

            If Me.radIBANDebiter.Checked = True Then
                ' This is the third use of the shared country DataView, keyed on the debited
                ' country.
                intIndexPaysIbanDebiter = If(vue Is Nothing, -1, vue.Find(Me.cboCodePaysDebiter.SelectedValue))
                intLgIbanDebiter = 0

                If intIndexPaysIbanDebiter >= 0 Then
                    intLgIbanDebiter = Convert.ToInt32(vue(intIndexPaysIbanDebiter).Item("IBAN").ToString())
                Else
                    intLgIbanDebiter = 0
                End If


                If Me.txtIbanDebiter3.Enabled = False Then
                    Me.txtIbanDebiter3.Text = ""
                End If
                If Me.txtIbanDebiter4.Enabled = False Then
                    Me.txtIbanDebiter4.Text = ""
                End If
                If Me.txtIbanDebiter5.Enabled = False Then
                    Me.txtIbanDebiter5.Text = ""
                End If
                If Me.txtIbanDebiter6.Enabled = False Then
                    Me.txtIbanDebiter6.Text = ""
                End If
                If Me.txtIbanDebiter7.Enabled = False Then
                    Me.txtIbanDebiter7.Text = ""
                End If
                If Me.txtIbanDebiter8.Enabled = False Then
                    Me.txtIbanDebiter8.Text = ""
                End If
                If Me.txtIbanDebiter9.Enabled = False Then
                    Me.txtIbanDebiter9.Text = ""
                End If


                intLgNumeroCompteDebiter = (Me.txtIbanDebiter1.Text & Me.txtIbanDebiter2.Text & Me.txtIbanDebiter3.Text & Me.txtIbanDebiter4.Text & Me.txtIbanDebiter5.Text & Me.txtIbanDebiter6.Text & Me.txtIbanDebiter7.Text & Me.txtIbanDebiter8.Text & Me.txtIbanDebiter9.Text).Length
                If intLgIbanDebiter <> 0 Then
                    If intLgNumeroCompteDebiter <> intLgIbanDebiter Then
                        Me.txtIbanDebiter2.Focus()
                        Return 5306
                    End If
                End If


                strControleIbanDebiter = GeneralControlerIban(strCompteDebiterSaisie)
                If strControleIbanDebiter <> "97" Then
                    Me.txtIbanDebiter2.Focus()
                    Return 5602
                End If

            Else
                ' In BBAN mode the debited account panel is validated by GeneralControlBban, the
                ' same way as the main account.
                If GeneralControlBban((Me.pnlCompteDebiter), Me.cboCodePaysDebiter.SelectedValue, "") = False Then
                    Me.txtBbanDebiter1.Focus()
                    Return 5615
                End If
            End If

        End If

        ' A file name is required for transfers, SDD and SCT, but not for Swift, statements or SMR
        ' alone.
        If Me.chkVirInt.Checked = True Or Me.chkSDD.Checked = True Or Me.ChkSCT.Checked = True Then
            'Case 16 '5105
            If Me.txtNomFichier.Text = "" Then
                Me.txtNomFichier.Focus()
                Return 5105
            End If

        End If


        '/*****************************************************************************\
        '***                             Controle des contraintes                      ***
        '\*****************************************************************************/

        'Verificaiton de l'existance d'une domiciliation portant le même intitulé
        Dim strSql As String
        ' Single quotes in the title are doubled so they stay inside the SQL literal. Excluding
        ' intIdCompte lets a record being edited keep its own title, and the search is limited to
        ' the selected company.
        strSql = "SELECT DOS_INTITULE, DOS_DEVISE, SOC_CODE, DOS_CODE, DOS_NOMFIC from DOMICILIATION_SOCIETE " _
        & " WHERE DOS_INTITULE = '" & Replace(Me.txtIntitule.Text, "'", "''") & "' " _
        & " AND SOC_CODE = " & General.gintSocieteSelectionne _
        & " AND DOS_CODE <> " & intIdCompte & ";"

        objTableTemp = Nothing
        ' objTableTemp is not a local variable, so this result stays on it after the method
        ' returns.
        objTableTemp = TurboDll.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        'Case 17
        If objTableTemp Is Nothing Then Return -1

        ' Any row means another account in this company already has the same title.
        If objTableTemp.Rows.Count <> 0 Then
            Me.txtIntitule.Focus()
            Return 5701
        End If

        '11/06/2008
        'verificaiton de l'existance d'une domiciliation portant NOMFIC
        If Me.txtNomFichier.Text <> "" Then
            'Case 18

            strSql = "SELECT count(DOS_CODE) From DOMICILIATION_SOCIETE " & _
            "WHERE DOS_NOMFIC = '" & Replace(Me.txtNomFichier.Text, "'", "''") & "' AND DOS_CODE <> " & intIdCompte & ";"

            ' Unlike the title check, this file-name count is not limited to the selected company.
            objTableTemp = Nothing
            objTableTemp = TurboDll.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then Return -1

            ' The COUNT query returns one row with one column, so cell (0, 0) holds the number of
            ' other accounts using this file name.
            If CInt(objTableTemp.Rows(0).Item(0)) <> 0 Then
                ' A duplicate file name only warns the user; only a No answer stops validation
                ' with -2, and any other answer carries on to 0.
                If Alerte1.AlerteAfficherMessage(6207, "", "", "") = MsgBoxResult.No Then
                    Me.txtNomFichier.Focus()
                    Return -2
                End If
            End If
        End If

        ' Zero is returned only after every rule and both database checks have passed.
        Return 0
    End Function

#End Region


End Class
