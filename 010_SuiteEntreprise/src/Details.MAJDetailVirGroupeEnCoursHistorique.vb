' Fills the detail panel for three transfer views: one beneficiary of a group, one in-progress
' transfer, and one history entry. Each method takes its keys from the selected grid row or from
' gintIdElementSelectionne, queries the transfer module database through
' BaseDeDonnees.RecupererDonneesBase, and writes the result into the module-level labels. Null
' columns become empty text. Amounts get two decimals, plus a FRF equivalent when
' General.gblnAfficherEquivalent is set. A label is only overwritten when data is found, so on an
' empty result it keeps its earlier text.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Module Details

	''' <summary>
	''' Module-level fields shared by all three methods; each method writes only to the fields of
	''' its own view (GroupeDeBenef, Encours or Historique).
	''' </summary>
	Friend WithEvents lblFrame3VirGroupeDeBenefReference As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefLibelle As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefEquivalent As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefTelephone As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefCpVille As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefComplement As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefAdresse As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefRIB As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefCompteBancaire As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefNom As LabelControl
	Friend WithEvents lblFrame3VirGroupeDeBenefCodeBenef As LabelControl
	Friend WithEvents lciFrame3VirGroupeDeBenefMontant As LayoutControlItem
	Friend WithEvents lciFrame3VirGroupeDeBenefComplement As LayoutControlItem
	Friend WithEvents lblFrame3VirGroupeDeBenefEMail As LabelControl
	Friend WithEvents lblFrame3VirEncoursLibelle As LabelControl
	Friend WithEvents lblFrame3VirEncoursReference As LabelControl
	Friend WithEvents lblFrame3VirEncoursExecution As LabelControl
	Friend WithEvents lblFrame3VirEncoursEquivalent As LabelControl
	Friend WithEvents lblFrame3VirEncoursMontant As LabelControl
	Friend WithEvents lblFrame3VirEncoursTelephone As LabelControl
	Friend WithEvents lblFrame3VirEncoursCpVille As LabelControl
	Friend WithEvents lblFrame3VirEncoursComplement As LabelControl
	Friend WithEvents lblFrame3VirEncoursAdresse As LabelControl
	Friend WithEvents lblFrame3VirEncoursRIB As LabelControl
	Friend WithEvents lblFrame3VirEncoursCompteBancaire As LabelControl
	Friend WithEvents lblFrame3VirEncoursNom As LabelControl
	Friend WithEvents lblFrame3VirEncoursCodeBenef As LabelControl
	Friend WithEvents lciFrame3VirEncoursComplement As LayoutControlItem
	Friend WithEvents lblFrame3VirEncoursGroupe As LabelControl
	Friend WithEvents lblFrame3VirHistoriqueRemiseCreeeLe As LabelControl
	Friend WithEvents lblFrame3VirHistoriqueNombreVirements As LabelControl

    ''' <summary>
    ''' Shows the beneficiary chosen in gvFrame2VirGroupesDeBenef. If the join returns several rows,
    ''' each loop pass overwrites the same labels, so the last row wins.
    ''' </summary>
    Public Sub MAJDetailVIR_GROUPE_BENEF()
        Dim rsMAJ As New DataTable
        Dim rsMAJ2 As New DataTable
        Dim strSQL As String
        Dim intCompteur As Integer
        Dim intCompteur2 As Integer

		Dim dtrvirbenef, dtrMAJ, dtrMAJ2 As DataRow

		' This row supplies VIR_REPERE, DOB_CODE and ID_BENEF to both queries below.
		dtrvirbenef = DataGridRecupererLigneSelectionnee(gvFrame2VirGroupesDeBenef)

		' The RIB column joins DOB_CB, DOB_CG, DOB_COMPTE and DOB_CLERIB with single spaces.
		' Quotes in VIR_REPERE are doubled, so O'X becomes O''X. DOB_CODE and ID_BENEF go in
		' unquoted, so they must be numeric.
		strSQL = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, BENEFICIAIRE.BENEF_TEL, BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, BENEFICIAIRE.BENEF_CP, BENEFICIAIRE.BENEF_VILLE, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, DOMICILIATION_BENEFICIAIRE.DOB_CB & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_CG & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_COMPTE & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS RIB, REPERE_BENEFICIAIRE.BENEF_MONTANT, BENEFICIAIRE.BENEF_MAIL FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(CStr(dtrvirbenef("VIR_REPERE")), "'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=" & CStr(dtrvirbenef("DOB_CODE")) & " AND BENEFICIAIRE.ID_BENEF=" & CStr(dtrvirbenef("ID_BENEF")) & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
		rsMAJ = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The caption is reset before the query result is checked, so it is blank even when no row
        ' comes back.
        lciFrame3VirGroupeDeBenefComplement.Text = " "

        ' A Nothing result leaves every label untouched, and so does an empty table, where the
        ' loop body never runs.
        If Not rsMAJ Is Nothing Then
            intCompteur = 0
            intCompteur2 = 0

            For Each dtrMAJ In rsMAJ.Rows
                ' A DBNull column becomes "" before ComblerString is called. The widths used are
                ' 20, 24, 32, 32, 5 + 27 and 20.
                lblFrame3VirGroupeDeBenefCodeBenef.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_CODE") IsNot DBNull.Value, dtrMAJ("BENEF_CODE"), ""), False, " ", 20)
                lblFrame3VirGroupeDeBenefNom.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_RS") IsNot DBNull.Value, dtrMAJ("BENEF_RS"), ""), False, " ", 24)
                lblFrame3VirGroupeDeBenefAdresse.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_AD1") IsNot DBNull.Value, dtrMAJ("BENEF_AD1"), ""), False, " ", 32)
                lblFrame3VirGroupeDeBenefComplement.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_AD2") IsNot DBNull.Value, dtrMAJ("BENEF_AD2"), ""), False, " ", 32)
                ' The postcode (width 5) and the city (width 27) are joined by one space.
                lblFrame3VirGroupeDeBenefCpVille.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_CP") IsNot DBNull.Value, dtrMAJ("BENEF_CP"), ""), False, " ", 5) _
                   & " " & TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_VILLE") IsNot DBNull.Value, dtrMAJ("BENEF_VILLE"), ""), False, " ", 27)
                lblFrame3VirGroupeDeBenefTelephone.Text = TurboDLL.General.ComblerString(IIf(dtrMAJ("BENEF_TEL") IsNot DBNull.Value, dtrMAJ("BENEF_TEL"), ""), False, " ", 20).ToString
                lblFrame3VirGroupeDeBenefEMail.Text = IIf(dtrMAJ("BENEF_MAIL") IsNot DBNull.Value, dtrMAJ("BENEF_MAIL"), "").ToString
                ' intCompteur starts at 0 and is raised once per pass, so rsMAJ.Rows(intCompteur)
                ' is the same row as dtrMAJ.
                lblFrame3VirGroupeDeBenefCompteBancaire.Text = IIf(rsMAJ.Rows(intCompteur).Item("DOB_AGENCE") IsNot DBNull.Value, rsMAJ.Rows(intCompteur).Item("DOB_AGENCE"), "").ToString
                lblFrame3VirGroupeDeBenefRIB.Text = IIf(rsMAJ.Rows(intCompteur).Item("RIB") IsNot DBNull.Value, rsMAJ.Rows(intCompteur).Item("RIB"), "").ToString
                ' The amount goes into the layout item's caption rather than a label, as
                ' FormaterMontant(value, 2) & " EUR"; a null amount gives an empty caption.
                lciFrame3VirGroupeDeBenefMontant.Text = If(rsMAJ.Rows(intCompteur).Item("BENEF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(rsMAJ.Rows(intCompteur).Item("BENEF_MONTANT")), 2) & " EUR", "").ToString

                If General.gblnAfficherEquivalent = True Then
                    ' The equivalent is the amount times General.ValeurEuro, formatted with two
                    ' decimals and " FRF" appended. When the flag is off, this label is not
                    ' touched.
                    lblFrame3VirGroupeDeBenefEquivalent.Text = If(rsMAJ.Rows(intCompteur).Item("BENEF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(rsMAJ.Rows(intCompteur).Item("BENEF_MONTANT")) * General.ValeurEuro), 2) & " FRF", "").ToString
                End If


                ' The keys come from the selected row, not from dtrMAJ, so every outer pass runs
                ' the same query. Its loop overwrites the labels, leaving the last row's libellé
                ' and reference.
                strSQL = "SELECT REPERE_BENEFICIAIRE.BENEF_LIBELLE, REPERE_BENEFICIAIRE.BENEF_REF FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(CStr(dtrvirbenef("VIR_REPERE")), "'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=" & CStr(dtrvirbenef("ID_BENEF")) & " AND REPERE_BENEFICIAIRE.DOB_CODE=" & CStr(dtrvirbenef("DOB_CODE")) & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
                rsMAJ2 = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
                For Each dtrMAJ2 In rsMAJ2.Rows
                    lblFrame3VirGroupeDeBenefLibelle.Text = IIf(dtrMAJ2("BENEF_LIBELLE") IsNot DBNull.Value, dtrMAJ2("BENEF_LIBELLE"), "").ToString
                    lblFrame3VirGroupeDeBenefReference.Text = IIf(dtrMAJ2("BENEF_REF") IsNot DBNull.Value, dtrMAJ2("BENEF_REF"), "").ToString
                Next
                ' Keeps the index in step with dtrMAJ for the Rows(intCompteur) reads above.
                intCompteur = intCompteur + 1

            Next dtrMAJ

        End If

    End Sub

    ''' <summary>
    ''' Shows the transfer whose VIR_NUM equals gintIdElementSelectionne, which is placed unquoted
    ''' in the SQL. Only the first returned row is displayed.
    ''' </summary>
    Public Sub MAJDetailVIR_EN_COURS()
        Dim rsMAJ As New DataTable
        Dim strSQL As String

        strSQL = "SELECT Virement.BENEF_CODE, Virement.VIR_RS, Virement.VIR_AGENCE, Virement.VIR_CB & ' ' & Virement.VIR_CG & ' ' & Virement.VIR_COMPTE & ' ' & Virement.VIR_CLERIB AS RIB, Virement.VIR_AD1, Virement.VIR_AD2, " & _
                            "Virement.VIR_CP, Virement.VIR_VILLE, Virement.VIR_TEL, Virement.VIR_MONTANT, Virement.VIR_MONNAIE, Virement.VIR_EXECUTION, " & _
                            "Virement.VIR_LIBELLE, Virement.VIR_REF, Virement.VIR_REPERE FROM virement WHERE Virement.VIR_NUM=" & gintIdElementSelectionne & " ORDER BY Virement.BENEF_CODE;"
        rsMAJ = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Cleared before the query result is checked, as in the group view.
        lciFrame3VirEncoursComplement.Text = " "
        ' Rows(0) below is read only when the query returns at least one row.
        If Not rsMAJ Is Nothing AndAlso rsMAJ.Rows.Count > 0 Then
            lblFrame3VirEncoursCodeBenef.Text = IIf(rsMAJ.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value, rsMAJ.Rows(0).Item("BENEF_CODE"), "").ToString
            lblFrame3VirEncoursNom.Text = IIf(rsMAJ.Rows(0).Item("VIR_RS") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_RS"), "").ToString
            lblFrame3VirEncoursCompteBancaire.Text = IIf(rsMAJ.Rows(0).Item("VIR_AGENCE") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_AGENCE"), "").ToString
            lblFrame3VirEncoursRIB.Text = IIf(rsMAJ.Rows(0).Item("RIB") IsNot DBNull.Value, rsMAJ.Rows(0).Item("RIB"), "").ToString
            lblFrame3VirEncoursAdresse.Text = IIf(rsMAJ.Rows(0).Item("VIR_AD1") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_AD1"), "").ToString
            lblFrame3VirEncoursComplement.Text = IIf(rsMAJ.Rows(0).Item("VIR_AD2") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_AD2"), "").ToString
            lblFrame3VirEncoursCpVille.Text = IIf(rsMAJ.Rows(0).Item("VIR_CP") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_CP"), "").ToString & " " & IIf(rsMAJ.Rows(0).Item("VIR_VILLE") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_VILLE"), "").ToString
            lblFrame3VirEncoursTelephone.Text = IIf(rsMAJ.Rows(0).Item("VIR_TEL") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_TEL"), "").ToString
			' No space is placed before the currency. VIR_MONNAIE "E" is shown as "EUR", and any
			' other code is appended as is, so 10 with "E" becomes FormaterMontant("10", 2) &
			' "EUR".
			lblFrame3VirEncoursMontant.Text = If(rsMAJ.Rows(0).Item("VIR_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(rsMAJ.Rows(0).Item("VIR_MONTANT")), 2), "").ToString
            If CStr(rsMAJ.Rows(0).Item("VIR_MONNAIE")) = "E" Then
                lblFrame3VirEncoursMontant.Text = lblFrame3VirEncoursMontant.Text & "EUR"
            Else
                lblFrame3VirEncoursMontant.Text = lblFrame3VirEncoursMontant.Text & CStr(rsMAJ.Rows(0).Item("VIR_MONNAIE"))
            End If
            If General.gblnAfficherEquivalent Then
                ' Same conversion as the group view: amount times General.ValeurEuro, two
                ' decimals, then " FRF".
                lblFrame3VirEncoursEquivalent.Text = If(rsMAJ.Rows(0).Item("VIR_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(rsMAJ.Rows(0).Item("VIR_MONTANT")) * General.ValeurEuro), 2) & " FRF", "").ToString
            End If
            ' Keeps the first ten characters of the date's string form, the length of a dd/MM/yyyy
            ' date, which drops any time part. A null date leaves the label unchanged.
            If rsMAJ.Rows(0).Item("VIR_EXECUTION") IsNot DBNull.Value Then
                lblFrame3VirEncoursExecution.Text = Left(CStr(rsMAJ.Rows(0).Item("VIR_EXECUTION")), 10)
            End If
            lblFrame3VirEncoursLibelle.Text = IIf(rsMAJ.Rows(0).Item("VIR_LIBELLE") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_LIBELLE"), "").ToString
            lblFrame3VirEncoursReference.Text = IIf(rsMAJ.Rows(0).Item("VIR_REF") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_REF"), "").ToString
            ' VIR_REPERE is the same key the group view uses to find a group's beneficiaries.
            lblFrame3VirEncoursGroupe.Text = IIf(rsMAJ.Rows(0).Item("VIR_REPERE") IsNot DBNull.Value, rsMAJ.Rows(0).Item("VIR_REPERE"), "").ToString
        End If

    End Sub

    ''' <summary>
    ''' Shows the remittance selected in gvFrame2VirHistorique.
    ''' </summary>
    Public Sub MAJDetailVIR_HISTORIQUE()
        Dim dtrMAJ As DataRow

        dtrMAJ = DataGridRecupererLigneSelectionnee(gvFrame2VirHistorique)

        ' The refresh must run before the count below, so that DataViewGrid reflects the current
        ' selection rather than the previous one.
        DetailRemplirRafraichirDatagrid()

        ' REV_CREATION is written as dd/MM/yyyy, and a null value gives an empty label.
        lblFrame3VirHistoriqueRemiseCreeeLe.Text = IIf(dtrMAJ("REV_CREATION") IsNot DBNull.Value, Format(dtrMAJ("REV_CREATION"), "dd/MM/yyyy"), "").ToString
        ' Counts the rows of DataViewGrid.Table as left by DetailRemplirRafraichirDatagrid above.
        lblFrame3VirHistoriqueNombreVirements.Text = DataViewGrid.Table.Rows.Count.ToString
    End Sub

End Module
