' Loads one effet into the FormEffet editing controls, either from its EFFET row in the
' Portefeuille database or from a ClsEffet object already in memory. The database path picks the
' client, fills that client's account combo, copies each non-null column into its control, then
' shows the Coface risk score for the SIREN and may lock the fields. The in-memory path copies the
' same kinds of fields but skips the Coface score, the creation date and the lock check. Both
' paths finish by recording the loaded postal code in strCodePostalInitial and relabelling the
' account combo with its account count. Results go into shared form fields (intIdClient,
' intIdCompte, objTableTemp, intEtatForcage) that other parts of the form read.
Imports TurboDLL

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False when no EFFET row matches intIdEffet, and True otherwise; the query uses the
    ''' current value of intIdEffet and leaves the loaded row in objTableTemp.
    ''' </summary>
    Private Function PreRemplirChampsEffet() As Boolean
        Dim strRequete As String = "SELECT * from EFFET WHERE EFFET.EFF_NUM = " & CStr(intIdEffet) & ";"
        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' On a missing row, shows message 8104, releases the connection elements for the current
        ' user, and sets both ids to -1 so the form holds no effet.
        If objTableTemp Is Nothing OrElse objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdEffet = -1
            intIdClient = -1
            Return False
        End If

        ' DOC_CODE holds the account id and ID_CLIENT the client id; both are read before any
        ' control is set because later steps select by them.
        intIdCompte = CInt(objTableTemp.Rows(0)("DOC_CODE"))
        intIdClient = CInt(objTableTemp.Rows(0)("ID_CLIENT"))
        blnActiverEventCboSelectChanged = False
        cbosCodeClient.SelectedValue = intIdClient
        Portefeuille.PortefeuilleRecupererDonneesClient(intIdClient, objTableClient)

        Dim objTableForcage As DataTable
        Dim strRequeteForcage As String
        Dim ctrl As Control

        Portefeuille.PortefeuilleRemplirComboCompte(objTableClient, cbosCompte, blnActiverEventCboSelectChanged)
        blnActiverEventCboSelectChanged = False
        cbosCompte.SelectedValue = intIdCompte

        ' These Text assignments run after the SelectedValue assignments, so the stored code and
        ' agency text are what the combos finally show.
        If objTableTemp.Rows(0)("CLI_CODE") IsNot DBNull.Value Then
            cbosCodeClient.Text = CStr(objTableTemp.Rows(0)("CLI_CODE"))
        End If
        If objTableTemp.Rows(0)("CLI_CODE") IsNot DBNull.Value Then
            txtCodeClient.Text = CStr(objTableTemp.Rows(0)("CLI_CODE"))
        End If
        If objTableTemp.Rows(0)("EFF_RS") IsNot DBNull.Value Then
            txtRaisonSociale.Text = CStr(objTableTemp.Rows(0)("EFF_RS"))
        End If
        If objTableTemp.Rows(0)("EFF_AGENCE") IsNot DBNull.Value Then
            cbosCompte.Text = CStr(objTableTemp.Rows(0)("EFF_AGENCE"))
        End If
        If objTableTemp.Rows(0)("EFF_CB") IsNot DBNull.Value Then
            txtnumRib1.Text = CStr(objTableTemp.Rows(0)("EFF_CB"))
        End If
        If objTableTemp.Rows(0)("EFF_CG") IsNot DBNull.Value Then
            txtnumRib2.Text = CStr(objTableTemp.Rows(0)("EFF_CG"))
        End If
        If objTableTemp.Rows(0)("EFF_COMPTE") IsNot DBNull.Value Then
            txtRib3.Text = CStr(objTableTemp.Rows(0)("EFF_COMPTE"))
        End If
        If objTableTemp.Rows(0)("EFF_CLERIB") IsNot DBNull.Value Then
            txtnumRib4.Text = CStr(objTableTemp.Rows(0)("EFF_CLERIB"))
        End If
        If objTableTemp.Rows(0)("EFF_MONTANT") IsNot DBNull.Value Then
            ' The amount is formatted with the control's own integer-part length and decimal count
            ' instead of being assigned raw.
            txtMontant.setMontantFormate(CStr(objTableTemp.Rows(0)("EFF_MONTANT")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        End If
        ' A null due date marks a sight effet: the checkbox is ticked and the text box replaces
        ' the date picker.
        If objTableTemp.Rows(0)("EFF_ECHEANCE") Is DBNull.Value Then
            chkEffetVue.Checked = True
            txtEcheance.Visible = True
            dtpEcheance.Visible = False
        Else
            dtpEcheance.DateTime = CDate(objTableTemp.Rows(0)("EFF_ECHEANCE"))
        End If
        If objTableTemp.Rows(0)("EFF_CREATION") IsNot DBNull.Value Then
            dtpCreation.DateTime = CDate(objTableTemp.Rows(0)("EFF_CREATION"))
        End If

        If objTableTemp.Rows(0)("EFF_ACCEPT") IsNot DBNull.Value Then
            ' The acceptance code is compared as text, so "0" through "3" each tick one radio
            ' button; a null or any other value leaves the radios unchanged.
            Select Case objTableTemp.Rows(0)("EFF_ACCEPT").ToString()
                Case "0"
                    radNonAccepte.Checked = True
                Case "1"
                    radAccepte.Checked = True
                Case "2"
                    radBillet.Checked = True
                Case "3"
                    radEnAttente.Checked = True
            End Select
        End If

        If objTableTemp.Rows(0)("EFF_AD1") IsNot DBNull.Value Then
            txtAdresse1.Text = CStr(objTableTemp.Rows(0)("EFF_AD1"))
        End If
        If objTableTemp.Rows(0)("EFF_AD2") IsNot DBNull.Value Then
            txtAdresse2.Text = CStr(objTableTemp.Rows(0)("EFF_AD2"))
        End If
        If objTableTemp.Rows(0)("EFF_CP") IsNot DBNull.Value Then
            txtnumCodePostal.Text = CStr(objTableTemp.Rows(0)("EFF_CP"))
        End If
        ' The city lookup runs after the postal code is written and before the stored city, so a
        ' non-null EFF_VILLE overrides the lookup result. The combo only receives it when visible,
        ' while txtVille always does.
        General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
        If objTableTemp.Rows(0)("EFF_VILLE") IsNot DBNull.Value Then
            If cboVilles.Visible Then
                cboVilles.Text = CStr(objTableTemp.Rows(0)("EFF_VILLE"))
            End If
            txtVille.Text = CStr(objTableTemp.Rows(0)("EFF_VILLE"))
        End If
        If objTableTemp.Rows(0)("EFF_TEL") IsNot DBNull.Value Then
            txtnumTelephone.Text = CStr(objTableTemp.Rows(0)("EFF_TEL"))
        End If
        If objTableTemp.Rows(0)("EFF_MAIL") IsNot DBNull.Value Then
            txtMail.Text = CStr(objTableTemp.Rows(0)("EFF_MAIL"))
        End If
        If objTableTemp.Rows(0)("EFF_SIREN") IsNot DBNull.Value Then
            txtnumSiren.Text = Trim(CStr(objTableTemp.Rows(0)("EFF_SIREN")))
            RemplirChampCoface(CStr(objTableTemp.Rows(0)("EFF_SIREN")))
        End If
        ' Taken even when the column is null, and untrimmed, so it can differ from
        ' txtnumSiren.Text.
        strSirenTampon = objTableTemp.Rows(0)("EFF_SIREN").ToString()
        If objTableTemp.Rows(0)("EFF_REFTIREUR") IsNot DBNull.Value Then
            txtRefTireur.Text = CStr(objTableTemp.Rows(0)("EFF_REFTIREUR"))
        End If
        If objTableTemp.Rows(0)("EFF_REFTIRE") IsNot DBNull.Value Then
            txtRefTire.Text = Trim(objTableTemp.Rows(0)("EFF_REFTIRE").ToString())
        End If
        If objTableTemp.Rows(0)("EFF_CATEGORIE") IsNot DBNull.Value Then
            cbosCategorie.Text = CStr(objTableTemp.Rows(0)("EFF_CATEGORIE"))
        End If
        ' Captured only after the postal code and city steps, so it reflects the loaded value.
        strCodePostalInitial = txtnumCodePostal.Text

        ' The count excludes one combo item, so it counts accounts only; for example, 4 items
        ' gives "(3 comptes)", and 1 or 0 items leaves the label unchanged.
        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation * (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation *") & " (" & CStr(cbosCompte.Items.Count - 1) & " " & TurboDLL.General.Traduire("comptes") & ")"
        End If

        ' intEtatForcage ends as 0 (no forcing context), 1 (profile recorded but not validated) or
        ' 2 (validated, fields locked). It can only leave 0 when Coface rating is on, profile
        ' management is active and the user lacks risk-manager rights.
        intEtatForcage = 0
        If General.gintActiverCofaceRating = 1 AndAlso TurboDLL.General.gblnGestionDesProfilsActivee AndAlso Not General.gblnDroitsManagerRisque Then
            strRequeteForcage = "SELECT * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & CStr(intIdEffet) & ";"
            objTableForcage = New DataTable()
            objTableForcage = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteForcage, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' Each case reads row 0 only; a missing table, no row or a null CONT_PROFIL all give
            ' state 0.
            If objTableForcage Is Nothing OrElse objTableForcage.Rows.Count = 0 OrElse objTableForcage.Rows(0)("CONT_PROFIL") Is DBNull.Value Then
                intEtatForcage = 0
            ElseIf objTableForcage.Rows(0)("CONT_PROFIL_VALID") Is DBNull.Value Then
                intEtatForcage = 1
            Else
                intEtatForcage = 2
                ' Controls are matched by exact type name among the direct children of gbxClient
                ' and pnlEffet1 only; controls inside nested containers are not visited.
                For Each ctrl In gbxClient.Controls
                    If ctrl.GetType().FullName = "ControlUtil.ComboAlphaNum" Or ctrl.GetType().FullName = "ControlUtil.TextboxAlphaNum" Or ctrl.GetType().FullName = "ControlUtil.TextboxNum" Then
                        ctrl.Enabled = False
                    End If
                Next
                For Each ctrl In pnlEffet1.Controls
                    If ctrl.GetType().FullName = "DevExpress.XtraEditors.CheckEdit" Or ctrl.GetType().FullName = "ControlUtil.ComboAlphaNum" Or ctrl.GetType().FullName = "ControlUtil.TextboxAlphaNum" Or ctrl.GetType().FullName = "ControlUtil.TextboxNum" Then
                        ctrl.Enabled = False
                    End If
                Next
                ' These four are disabled by name, whatever their type or container, so the amount
                ' and dates are always locked in state 2.
                txtMontant.Enabled = False
                dtpCreation.Enabled = False
                dtpEcheance.Enabled = False
                txtEcheance.Enabled = False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fills the form from an in-memory effet without querying the database, and always returns
    ''' True. blnEventCombo sets the flag in place of forcing it to False, and the account combo is
    ''' not refilled here, so cbosCompte must already hold the client's accounts.
    ''' </summary>
    Private Function PreRemplirChampsEffet(effet As ClsEffet, Optional blnEventCombo As Boolean = False) As Boolean
        intIdCompte = effet.intIdCompte
        intIdClient = effet.intIdClient
        blnActiverEventCboSelectChanged = blnEventCombo
        cbosCodeClient.SelectedValue = intIdClient
        blnActiverEventCboSelectChanged = blnEventCombo
        cbosCompte.SelectedValue = intIdCompte

        If effet.strCodeClient IsNot DBNull.Value Then
            cbosCodeClient.Text = effet.strCodeClient
        End If
        If effet.strCodeClient IsNot DBNull.Value Then
            txtCodeClient.Text = effet.strCodeClient
        End If
        If effet.strRaisonSociale IsNot DBNull.Value Then
            txtRaisonSociale.Text = effet.strRaisonSociale
        End If
        If effet.strAdresse1 IsNot DBNull.Value Then
            txtAdresse1.Text = effet.strAdresse1
        End If
        If effet.strAdresse2 IsNot DBNull.Value Then
            txtAdresse2.Text = effet.strAdresse2
        End If
        If effet.strCodePostal IsNot DBNull.Value Then
            txtnumCodePostal.Text = effet.strCodePostal
        End If
        General.GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
        If effet.strVille IsNot DBNull.Value Then
            If cboVilles.Visible Then
                cboVilles.Text = effet.strVille
            End If
            txtVille.Text = effet.strVille
        End If
        If effet.strTelephone IsNot DBNull.Value Then
            txtnumTelephone.Text = effet.strTelephone
        End If
        If effet.strMail IsNot DBNull.Value Then
            txtMail.Text = effet.strMail
        End If
        If effet.strSiren IsNot DBNull.Value Then
            txtnumSiren.Text = effet.strSiren
        End If
        If effet.strDomiciliation IsNot DBNull.Value Then
            cbosCompte.Text = effet.strDomiciliation
        End If
        If effet.strRib1 IsNot DBNull.Value Then
            txtnumRib1.Text = effet.strRib1
        End If
        If effet.strRib2 IsNot DBNull.Value Then
            txtnumRib2.Text = effet.strRib2
        End If
        If effet.strRib3 IsNot DBNull.Value Then
            txtRib3.Text = effet.strRib3
        End If
        If effet.strRib4 IsNot DBNull.Value Then
            txtnumRib4.Text = effet.strRib4
        End If
        ' The amount is written unconditionally, so a zero dblMontant is shown as a formatted
        ' zero.
        txtMontant.setMontantFormate(CStr(effet.dblMontant), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        If effet.strReferenceTireur IsNot DBNull.Value Then
            txtRefTireur.Text = effet.strReferenceTireur
        End If
        If effet.strReferenceTire IsNot DBNull.Value Then
            txtRefTire.Text = effet.strReferenceTire
        End If
        If effet.strCategorie IsNot DBNull.Value Then
            cbosCategorie.Text = effet.strCategorie
        End If
        ' Unlike the database path, the sight status comes from a boolean flag rather than from a
        ' missing date.
        If effet.blneffetAVue Then
            chkEffetVue.Checked = True
            txtEcheance.Visible = True
            dtpEcheance.Visible = False
        Else
            dtpEcheance.DateTime = effet.dtDateEcheance
        End If
        ' -1 means no acceptance code; values other than 0–3 also leave the radios unchanged.
        If effet.intCodeAcceptation <> -1 Then
            Select Case effet.intCodeAcceptation
                Case 0
                    radNonAccepte.Checked = True
                Case 1
                    radAccepte.Checked = True
                Case 2
                    radBillet.Checked = True
                Case 3
                    radEnAttente.Checked = True
            End Select
        End If
        strCodePostalInitial = txtnumCodePostal.Text

        If cbosCompte.Items.Count - 1 = 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation * (1 compte)")
        ElseIf cbosCompte.Items.Count - 1 > 1 Then
            lblCompte.Text = TurboDLL.General.Traduire("Domiciliation *") & " (" & CStr(cbosCompte.Items.Count - 1) & TurboDLL.General.Traduire(" comptes") & ")"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Does nothing unless Coface rating is enabled; a null or empty result leaves every risk
    ''' control as it was. Only row 0 is used.
    ''' </summary>
    Private Sub RemplirChampCoface(strSiren As String)
        If General.gintActiverCofaceRating = 1 Then
            Dim dtRating As DateTime
            Dim objTableCoface As DataTable = Portefeuille.PortefeuilleRecupererDonneesCoface(strSiren)
            If objTableCoface IsNot Nothing Then
                If objTableCoface.Rows.Count = 0 Then
                    Exit Sub
                End If
                Dim dblRating As Double
                ' Numeric ratings fall into bands of 1–3, 4–6 and 7–10; for example, 5 gives
                ' "Risque moyen". Values outside those bands, including 3.5 or 0, fall to the last
                ' branch, which hides the band label.
                If IsNumeric(objTableCoface.Rows(0)("CLI_RATING")) Then
                    lblRisqueValeur.Text = CStr(objTableCoface.Rows(0)("CLI_RATING"))
                    dblRating = CDbl(objTableCoface.Rows(0)("CLI_RATING"))
                    If dblRating >= 1 AndAlso dblRating <= 3 Then
                        lblRisqueValeur.ForeColor = ColorTranslator.FromHtml("#D61818")
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#D61818")
                        lblRisqueCouleur.Text = "Risque fort"
                        lblRisqueCouleur.Visible = True
                    ElseIf dblRating >= 4 AndAlso dblRating <= 6 Then
                        lblRisqueValeur.ForeColor = ColorTranslator.FromHtml("#94422A")
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#94422A")
                        lblRisqueCouleur.Text = "Risque moyen"
                        lblRisqueCouleur.Visible = True
                    ElseIf dblRating >= 7 AndAlso dblRating <= 10 Then
                        lblRisqueValeur.ForeColor = ColorTranslator.FromHtml("#108C4D")
                        lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#108C4D")
                        lblRisqueCouleur.Text = "Risque faible"
                        lblRisqueCouleur.Visible = True
                    Else
                        lblRisqueValeur.ForeColor = ColorTranslator.FromHtml("#000000")
                        lblRisqueCouleur.Visible = False
                    End If
                Else
                    ' A non-numeric rating is still displayed as text, labelled "Score absent" in
                    ' black.
                    lblRisqueValeur.ForeColor = Color.Black
                    lblRisqueValeur.Text = objTableCoface.Rows(0)("CLI_RATING").ToString()
                    lblRisqueCouleur.BackColor = Color.Black
                    lblRisqueCouleur.Text = "Score absent"
                    lblRisqueCouleur.Visible = True
                End If
                ' The panel copies the band label's back color; in the out-of-band branch that
                ' color is not reassigned, so the panel keeps whatever back color the label
                ' already had.
                pnlCoface.BackColor = lblRisqueCouleur.BackColor

                ' The trend is one of "-", "+" or "="; anything else, including null, clears the
                ' image.
                Select Case objTableCoface.Rows(0)("CLI_TENDANCE").ToString()
                    Case "-"
                        pctTendance.Image = ImageBaisse
                    Case "+"
                        pctTendance.Image = ImageHausse
                    Case "="
                        pctTendance.Image = ImageStable
                    Case Else
                        pctTendance.Image = Nothing
                End Select

                ' The date line is built only after a row is found, using the short date format of
                ' the current culture.
                dtRating = CDate(objTableCoface.Rows(0)("DATE_RATING"))
                lblDateInfo.Text = "Score au " & dtRating.ToShortDateString() & " :"
                ' Once a Coface record exists for the SIREN, the SIREN field becomes read-only.
                txtnumSiren.ReadOnlyTexte = True
            End If
        End If
    End Sub
End Class
