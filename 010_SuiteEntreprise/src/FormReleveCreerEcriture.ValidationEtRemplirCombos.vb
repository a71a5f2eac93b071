' Fills and checks the entry form for creating a bank statement entry. The company and account
' combos, the operation-type combo and the account detail fields are loaded from the database.
' While a combo is being refilled, blnActiverEventCboSelectChanged is cleared and is set again at
' the end. SauvegarderDonnees takes an eleven-value snapshot of the fields.
' TestModificationEcriture compares the current fields with that snapshot to detect edits.
' ViderChampsEcriture resets the form and then takes a new snapshot. TestValidationChamps returns
' the first failing message code, or 0.
Imports General
Imports ClassImpression
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SauvegarderDonnees()

        ' The snapshot order must match TestModificationEcriture index for index, because the two
        ' are compared position by position. Dates, the boolean and the amount are stored in their
        ' string form.
        ReDim donnees(10)

        donnees(0) = dtpDate.DateTime
        donnees(1) = dtpDateValeur.DateTime
        donnees(2) = txtLibelle.Text
        donnees(3) = txtReference.Text
        donnees(4) = txtNumPiece.Text
        donnees(5) = radPrev.Checked
        donnees(6) = cboTypeOperation.Text
        donnees(7) = txtMontant.getMontant()

        donnees(8) = txtCommentaire.Text
        donnees(9) = cboSociete.Text
        donnees(10) = cboCompteBancaire.Text

    End Sub
    ''' <summary>
    ''' Returns True as soon as one position differs from the last snapshot. For example, editing
    ''' only the comment makes index 8 differ.
    ''' </summary>
    Private Function TestModificationEcriture() As Boolean

        Dim tblDonneesTest() As String
        ReDim tblDonneesTest(10)

        tblDonneesTest(0) = dtpDate.DateTime
        tblDonneesTest(1) = dtpDateValeur.DateTime
        tblDonneesTest(2) = txtLibelle.Text
        tblDonneesTest(3) = txtReference.Text
        tblDonneesTest(4) = txtNumPiece.Text
        tblDonneesTest(5) = radPrev.Checked
        tblDonneesTest(6) = cboTypeOperation.Text
        tblDonneesTest(7) = txtMontant.getMontant()
        tblDonneesTest(8) = txtCommentaire.Text
        tblDonneesTest(9) = cboSociete.Text
        tblDonneesTest(10) = cboCompteBancaire.Text

        Dim i As Integer
        For i = 0 To 10
            If (donnees(i) <> tblDonneesTest(i)) Then
                Return True
            End If
        Next i

        Return False

    End Function

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, so at most one message code
    ''' comes back. Most failures also move focus to the offending control. A result of 0 means
    ''' every check passed.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        If Not objCreationEcriture Is Nothing Then
            ' The company check applies only when objCreationEcriture is set. A positive combo
            ' value passes. A value of 0 or less passes only when unassigned entries are allowed.
            ' If the check still fails, text in txtSociete is enough to pass.
            If cboSociete.SelectedValue Is Nothing OrElse (DirectCast(cboSociete.SelectedValue, Integer) <= 0 AndAlso Not General.gblnUtiliserEcritureNonAffectees) Then
                If txtSociete.Text = "" Then
                    cboSociete.Focus()
                    Return 5324
                End If
            End If
        End If

        If Not IsNothing(objCreationEcriture) Then
            If IsNothing(cboCompteBancaire.SelectedValue) OrElse (DirectCast(cboCompteBancaire.SelectedValue, Integer) <= 0 AndAlso Not General.gblnUtiliserEcritureNonAffectees) Then
                If txtCompte.Text = "" Then
                    cboCompteBancaire.Focus()
                    Return 5304
                End If
            End If
        End If

        ' Only the exact string "0" is rejected here. Sign rules come next.
        If txtMontant.getMontant() = "0" Then
            txtMontant.Focus()
            Return 5310
        End If

        Try

            ' The label text selects the sign rule. Debit-only entries need a leading "-" and
            ' credit-only entries must not have one. An empty amount string makes Substring throw,
            ' which the Catch turns into the same code.
            If lblTypeEcr.Text = "(Ecriture en débit uniquement)" Then
                If txtMontant.getMontant().Substring(0, 1) <> "-" Then
                    Return 5611
                End If
            ElseIf lblTypeEcr.Text = "(Ecriture en crédit uniquement)" Then
                If txtMontant.getMontant().Substring(0, 1) = "-" Then
                    Return 5611
                End If
            End If

        Catch ex As Exception
            Return 5611
        End Try

        If chkRecurrence.Checked Then
            If txtnumPeriodicite.Text = "0" OrElse txtnumPeriodicite.Text = "" Then
                txtnumPeriodicite.Focus()
                Return 5315
            End If

            If radDureeNbTotalEcr.Checked Then
                If txtnumNbEcr.Text = "0" OrElse txtnumNbEcr.Text = "" Then
                    txtnumNbEcr.Focus()
                    Return 5347
                End If
            End If

            ' Under late binding the text is compared numerically with 99. For example, monthly
            ' periodicity with a total of 120 entries returns 53471.
            If (cboPerodicite.Text = "mois" AndAlso radDureeNbTotalEcr.Checked AndAlso txtnumNbEcr.Text > 99) Then
                txtnumNbEcr.Focus()
                Return 53471
            End If

            If radDureeDernierEcr.Checked Then
                ' DateDiff counts days from the entry date to the last date. An entry on the 10th
                ' with a last date on the 5th gives -5 and is rejected. The same day gives 0 and
                ' is accepted.
                If DateDiff(DateInterval.Day, dtpDate.DateTime, dtpDernierEcr.DateTime) < 0 Then
                    'Date de fin impossible de répétition inférieure à la date du jour.
                    dtpDernierEcr.Focus()
                    Return 8137
                End If
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' With blnConserverDates True, the two dates, the operation type, its label and the radio
    ''' choice are kept. Every other field is reset.
    ''' </summary>
    Private Sub ViderChampsEcriture(Optional ByVal blnConserverDates As Boolean = False)

        If Not blnConserverDates Then
            dtpDate.DateTime = Today
            dtpDateValeur.DateTime = Today
            cboTypeOperation.EditValue = 0
            lblTypeEcr.Text = "(Ecriture en débit ou crédit)"
            radPrev.Checked = True
        End If

        txtMontant.init()
        txtLibelle.ResetText()
        txtReference.ResetText()
        txtNumPiece.ResetText()
        chkRecurrence.Checked = False
        cboPerodicite.SelectedIndex = 0
        txtnumPeriodicite.Text = 1
        radDureeNbTotalEcr.Checked = True
        txtnumNbEcr.Text = ""
        dtpDernierEcr.DateTime = Today
        txtCommentaire.ResetText()

        ' Setting the id to -1 marks the form as holding no existing entry.
        intIdEcriture = -1

        ' A new snapshot is taken so that the freshly cleared form does not count as modified.
        SauvegarderDonnees()

    End Sub

    Private Sub RemplirComboTypeOperation()
        blnActiverEventCboSelectChanged = False
        ' In grouped mode, the detailed operation code of objCreationEcriture is replaced by the
        ' first group whose ECR_CODEOPE text contains that code wrapped in single quotes. The
        ' doubled quotes in the SQL are escaped quote characters.
        If gblnCreationEcritureDetaille = False AndAlso Not objCreationEcriture Is Nothing Then
            Dim requete As String = "SELECT CODE_GROUPE_OPE FROM GROUPE_OPERATION WHERE ECR_CODEOPE LIKE '%''" + objCreationEcriture.TypeOperation.ToString().Replace("'", "''") + "''%';"
            Dim table As DataTable = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.BPEURO)
            If Not table Is Nothing AndAlso table.Rows.Count > 0 Then
                objCreationEcriture.TypeOperation = table.Rows(0)("CODE_GROUPE_OPE").ToString
            ElseIf objCreationEcriture.Montant > 0 Then
                objCreationEcriture.TypeOperation = 14
            Else
                objCreationEcriture.TypeOperation = 8
            End If
        End If

        Dim requeteTypesOperations As String
        If gblnCreationEcritureDetaille Then
            requeteTypesOperations = "SELECT ECR_CODEOPE AS CODE_OPE_COMBO, ECR_LIBOPE, IIF(DEBIT = true, 1, 0) AS DEBIT, IIF(CREDIT = true, 1, 0) AS CREDIT FROM OPERATION ORDER BY ECR_LIBOPE;"
        Else
            ' In grouped mode, CREDIT is derived as the inverse of DEBIT_CREDIT, so each group is
            ' exactly one of debit or credit.
            requeteTypesOperations = "SELECT CODE_GROUPE_OPE AS CODE_OPE_COMBO, ECR_CODEOPE, LIB_GROUPE_OPE AS ECR_LIBOPE, TYPE_OPE_DEFAUT, IIF(DEBIT_CREDIT = true, 1, 0) AS DEBIT, IIF(DEBIT_CREDIT = true, 0, 1) AS CREDIT FROM GROUPE_OPERATION ORDER BY LIB_GROUPE_OPE;"
        End If
        objTableTypesOperations = Nothing
        objTableTypesOperations = BaseDeDonnees.RecupererDonneesBase(requeteTypesOperations, BaseDeDonnees.ListeBDD.BPEURO)

        If Not objTableTypesOperations Is Nothing Then

            Dim objIniGeneral As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath + "\bpeuro.ini")

            If gblnUtiliseCodeOperationEtLibelle Then
                For Each row As DataRow In objTableTypesOperations.Rows
                    If gblnCreationEcritureDetaille Then
                        row("ECR_LIBOPE") = TurboDLL.General.ComblerString(row("CODE_OPE_COMBO").ToString, True, "0", 2) + " - " + row("ECR_LIBOPE").ToString
                    Else
                        ' The code shown in the label is taken from the stored list. The first
                        ' character is dropped and the text is cut at the next quote. For example,
                        ' "'3','7'" gives "3", and an empty list gives no prefix.
                        Dim strCodeOpe As String = row("ECR_CODEOPE").ToString.Trim
                        If strCodeOpe.Length > 0 Then _
                        strCodeOpe = strCodeOpe.Substring(1).Split("'"c)(0)
                        row("ECR_LIBOPE") = IIf(strCodeOpe.Length > 0, TurboDLL.General.ComblerString(strCodeOpe, True, "0", 2) + " - ", "").ToString() + row("ECR_LIBOPE").ToString()
                    End If
                Next row
            End If

            ' Ajout d'un pas de type par défaut
            If objTableTypesOperations.Rows.Count <> 0 Then
                Dim templigneNoType As DataRow = objTableTypesOperations.NewRow
                templigneNoType("CODE_OPE_COMBO") = "0"
                templigneNoType("ECR_LIBOPE") = "- Pas de type -"
                objTableTypesOperations.Rows.InsertAt(templigneNoType, 0)
            End If

            ' Clearing DataSource before assigning it again makes the lookup rebind to the new
            ' table.
            cboTypeOperation.Properties.DataSource = Nothing
            cboTypeOperation.Properties.DataSource = objTableTypesOperations
            cboTypeOperation.Properties.DisplayMember = "ECR_LIBOPE"
            cboTypeOperation.Properties.ValueMember = "CODE_OPE_COMBO"
            cboTypeOperation.EditValue = 0
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub RemplirComboSociete(Optional ByVal intIDSociete As Integer = -1)

        blnActiverEventCboSelectChanged = False

        Dim dtComboTemp As DataTable
        Dim strRequete As String = ""
        Dim strRestreindreSociete As String = ""
        dtComboTemp = New DataTable
        ' gstrListeComptes is inserted into the IN list as is, so it must already be a
        ' comma-separated list of DOS_CODE values.
        If General.gblnRestreindreSociete = True Then
            strRestreindreSociete = " Domiciliation_Societe.DOS_CODE IN (" & General.gstrListeComptes & ") AND "
        End If

        ' Only companies that have at least one account linked to a no_emetteur row with APPL_CODE
        ' 'TRVW' are listed. DISTINCT keeps a company with several such accounts to one row.
        strRequete = "SELECT DISTINCT societe.SOC_NOM, domiciliation_societe.SOC_CODE FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strRestreindreSociete & "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' ORDER BY societe.SOC_NOM;"

        dtComboTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' When unassigned entries are allowed, a blank row with code -1 is added first. The
        ' default intIDSociete of -1 then selects it.
        If General.gblnUtiliserEcritureNonAffectees Then
            Dim row As DataRow = dtComboTemp.NewRow
            row("SOC_NOM") = ""
            row("SOC_CODE") = -1
            dtComboTemp.Rows.InsertAt(row, 0)
        End If

        cboSociete.DataSource = dtComboTemp
        cboSociete.ValueMember = "SOC_CODE"
        cboSociete.DisplayMember = "SOC_NOM"
        cboSociete.SelectedValue = intIDSociete
        blnActiverEventCboSelectChanged = True

    End Sub

    Private Sub RemplirComboCompte(Optional ByVal intIDCompteChoisi As Integer = -1)

        blnActiverEventCboSelectChanged = False

        Dim dtComboTemp As DataTable
        Dim strRequete As String = ""
        Dim strRestreindreSociete As String = ""
        dtComboTemp = New DataTable
        If General.gblnRestreindreSociete = True Then
            strRestreindreSociete = " Domiciliation_Societe.DOS_CODE IN (" & General.gstrListeComptes & ") AND "
        End If

        strRequete = "SELECT DISTINCT domiciliation_societe.DOS_INTITULE, domiciliation_societe.DOS_CODE, domiciliation_societe.SOC_CODE FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & strRestreindreSociete & "no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE "

        '' Ajout d'une condition si une société est sélectionnée par l'utilisateur
        If IsNothing(cboSociete.SelectedValue) = False AndAlso DirectCast(cboSociete.SelectedValue, Integer) > 0 Then
            strRequete += " AND domiciliation_societe.SOC_CODE = " + cboSociete.SelectedValue.ToString() + " "
        End If

        strRequete += " AND no_emetteur.APPL_CODE='TRVW';"

        dtComboTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If General.gblnUtiliserEcritureNonAffectees Then
            Dim row As DataRow = dtComboTemp.NewRow
            row("DOS_INTITULE") = ""
            row("DOS_CODE") = -1
            dtComboTemp.Rows.InsertAt(row, 0)
        End If

        cboCompteBancaire.DataSource = dtComboTemp
        cboCompteBancaire.ValueMember = "DOS_CODE"
        cboCompteBancaire.DisplayMember = "DOS_INTITULE"
        cboCompteBancaire.SelectedValue = intIDCompteChoisi

        If intIDCompteChoisi <> -1 Then
            ' When an account id is given, the company combo is switched to the account's owner.
            ' The handler flag is still cleared at this point. Select(...)(0) needs the account to
            ' be in the table just loaded.
            cboSociete.SelectedValue = dtComboTemp.Select("DOS_CODE=" & intIDCompteChoisi.ToString())(0)("SOC_CODE")
        End If

        ' The detail fields are filled while the flag is still cleared.
        RemplirChampsCompte()

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' The lookup uses the intIdCompte field, not the combo selection. An id of -1 skips the lookup
    ''' entirely.
    ''' </summary>
    Private Function RemplirChampsCompte() As Boolean

        If intIdCompte <> -1 Then

            Dim strRequete As String = "SELECT DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & intIdCompte & ";"
            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            ' No result or an empty result shows alert 8104 and returns False, leaving the fields
            ' unchanged.
            If IsNothing(objTableTemp) OrElse (Not IsNothing(objTableTemp) And objTableTemp.Rows.Count = 0) Then
                AlerteAfficherMessage(8104, "", "", "")
                Return False
            End If

            'Remplis les champs (Libellé,RIB1,RIB2,RIB3,RIB4) de la fiche d'ordre.
            If objTableTemp.Rows(0)("DOS_INTITULE") IsNot DBNull.Value Then
                txtCompte.Text = objTableTemp.Rows(0)("DOS_INTITULE")
            End If
            If objTableTemp.Rows(0)("DOS_CB") IsNot DBNull.Value Then
                txtnumRib1.Text = objTableTemp.Rows(0)("DOS_CB")
            End If
            If objTableTemp.Rows(0)("DOS_CG") IsNot DBNull.Value Then
                txtnumRib2.Text = objTableTemp.Rows(0)("DOS_CG")
            End If
            If objTableTemp.Rows(0)("DOS_COMPTE") IsNot DBNull.Value Then
                txtRib3.Text = objTableTemp.Rows(0)("DOS_COMPTE")
            End If
            If objTableTemp.Rows(0)("DOS_CLERIB") IsNot DBNull.Value Then
                txtnumRib4.Text = objTableTemp.Rows(0)("DOS_CLERIB")
            End If
            If objTableTemp.Rows(0)("DOS_DEVISE") IsNot DBNull.Value Then
                ' A currency stored as two quote characters, or a DBNull one, is treated as
                ' missing, and "EUR" is shown instead.
                If objTableTemp.Rows(0)("DOS_DEVISE").ToString <> "''" Then
                    lblRib.Text = Traduire("RIB") + " (" + objTableTemp.Rows(0)("DOS_DEVISE").ToString + ")"
                    lblMonnaie.Text = objTableTemp.Rows(0)("DOS_DEVISE")
                Else
                    lblRib.Text = Traduire("RIB") + " (EUR)"
                    lblMonnaie.Text = "EUR"
                End If
            Else
                lblRib.Text = Traduire("RIB") + " (EUR)"
                lblMonnaie.Text = "EUR"
            End If

            Return True

        End If

    End Function

End Class
