' Fills two detail panels of the VIREUR module from its database. MAJDetailVIREUR_GROUPE_BENEF
' reads the row selected in DataGrid1. It uses that row's VIR_REPERE, DOB_CODE and ID_BENEF to
' query the beneficiary, its domiciliation and bank, then the matching REPERE_BENEFICIAIRE rows,
' and writes the values into the beneficiary labels. MAJDetailVIREUR_BANQUE looks up one bank by
' General.gintIdElementSelectionne instead. Both methods blank their labels first and then fill
' them from the first result row, using a placeholder wherever a column is DBNull. The caller must
' set the grid selection or the global id beforehand.
Partial Module Details

#Region "Procédure pour mettre à jour VIREUR PRELEVEMENTS"
    ''' <summary>
    ''' Runs a joined query for the selected beneficiary and shows its first row in the labels. A
    ''' second query on REPERE_BENEFICIAIRE then supplies the country code, the four-line motif and
    ''' the operation reference. Rows(0) is read without a row count, so the first query must return
    ''' at least one row whenever a table comes back.
    ''' </summary>
    Public Sub MAJDetailVIREUR_GROUPE_BENEF()
        '+++ Procédure chargée de mettre à jour les champs du détail lors d'un clic sur un bénéficiaire
        Dim tdtPrevBenefHistoPar As New DataTable
        ' Holds the REPERE_BENEFICIAIRE rows that match the same repere, beneficiary and
        ' domiciliation keys.
        Dim tdtPrevBenefHistoFille As New DataTable
        Dim tLigne As DataRow
        Dim tLigne2 As DataRow
        Dim strRequete As String
        Dim strIBAN As String

        'On charge des informations concernant le contact sélectionné
        Dim tGrid As DevExpress.XtraGrid.Views.Grid.GridView
        tGrid = DataGrid1.DatagridRecupererView()
        ' The selected row's VIR_REPERE, DOB_CODE and ID_BENEF drive both queries below. The
        ' DirectCast calls require VIR_REPERE to hold a String, and DOB_CODE and ID_BENEF to hold
        ' boxed Integers.
        tLigne = DataGrid1.DataGridRecupererLigneSelectionnee(tGrid)

        'On affiche les informations liées au bénéficiaire
        strRequete = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, REPERE_BENEFICIAIRE, BANQUE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(DirectCast(tLigne.Item("VIR_REPERE"), String), "'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=" & DirectCast(tLigne.Item("DOB_CODE"), Integer) & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE AND BENEFICIAIRE.ID_BENEF=" & DirectCast(tLigne.Item("ID_BENEF"), Integer) & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
        ' The query joins the four tables on ID_BENEF, DOB_CODE and ID_BANQUE. The repere is
        ' embedded as a literal with each single quote doubled, so AB'1 is sent as 'AB''1', while
        ' the two integer keys are concatenated as numbers. The result is ordered by BENEF_CODE,
        ' and the first row in that order is the one displayed.
        tdtPrevBenefHistoPar = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD, True)

        'On vide les libellés des éléments de mise en page
        lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Text = " "

        ' Everything below runs only when a table is returned. Every label is emptied first, so no
        ' value from a previously selected beneficiary remains if a field is not filled again.
        If tdtPrevBenefHistoPar IsNot Nothing Then
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Text = ""
            lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Text = ""
            meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text = ""

            '++ Bénéficiaire
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_CODE"), Object), "").ToString
            ' Each field follows the same pattern: a DBNull column becomes an empty string, and
            ' any other value is shown through ToString. IIf evaluates both of its value arguments
            ' before choosing between them.
            lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_RS") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_RS"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD1") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD1"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD2") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD2"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD3") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_AD3"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_TEL") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_TEL"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefEmail.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MAIL") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MAIL"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_IDNAT") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_IDNAT"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_CODEPAYS") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_CODEPAYS"), Object), "").ToString

            '++ Banque
            lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_NOM"), Object), "").ToString
            ' The bank columns come from the BANQUE row joined through
            ' DOMICILIATION_BENEFICIAIRE.ID_BANQUE, so they describe the bank of the selected
            ' domiciliation, not just any bank of the beneficiary.
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD1") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD1"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD2") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD2"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD3") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_AD3"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefBIC.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_BIC") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_BIC"), Object), "").ToString
            lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("BQE_CODEPAYS"), Object), "").ToString


            '++ Domiciliation
            lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("DOB_AGENCE") IsNot DBNull.Value, CType(tdtPrevBenefHistoPar.Rows(0).Item("DOB_AGENCE"), Object), "").ToString
            strIBAN = Nothing
            ' A stored IBAN is passed through General.GeneralFormaterIbanBban with the arguments 1
            ' and "FR" before display; a null IBAN gives an empty string.
            If tdtPrevBenefHistoPar.Rows(0).Item("DOB_IBAN") IsNot DBNull.Value Then
                strIBAN = General.GeneralFormaterIbanBban(CType(tdtPrevBenefHistoPar.Rows(0).Item("DOB_IBAN"), String), 1, "FR")
            Else
                strIBAN = ""
            End If

            lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN.Text = IIf(strIBAN IsNot DBNull.Value, strIBAN, "").ToString

            '++ Virement
            lblFrame3VirEuroGroupeDeBenefDetailVirementMontant.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value, CType(TurboDLL.General.FormaterMontant(CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MONTANT"), String), 2) & " EUR", Object), "").ToString
            ' The EUR amount above is BENEF_MONTANT formatted to two decimals by FormaterMontant.
            ' The FRF equivalent is shown only when General.gblnAfficherEquivalent is set: it is
            ' BENEF_MONTANT as a Double multiplied by General.ValeurEuro, also formatted to two
            ' decimals. When the flag is off, the label keeps the empty text set earlier.
            If General.gblnAfficherEquivalent = True Then
                lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent.Text = IIf(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value, CType(TurboDLL.General.FormaterMontant(CType(tdtPrevBenefHistoPar.Rows(0).Item("BENEF_MONTANT"), Double) * General.ValeurEuro, 2) & " FRF", Object), "").ToString
            End If


            'On va voir s'il y a une ligne fille
            strRequete = "SELECT * FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(DirectCast(tLigne.Item("VIR_REPERE"), String), "'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=" & (DirectCast(tLigne.Item("ID_BENEF"), Integer)).ToString & " AND REPERE_BENEFICIAIRE.DOB_CODE=" & (DirectCast(tLigne.Item("DOB_CODE"), Integer)).ToString & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
            ' The second query repeats the same three keys on REPERE_BENEFICIAIRE alone, with the
            ' same quote doubling on the repere.
            tdtPrevBenefHistoFille = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD, True)

            ' Each matching row overwrites the same controls, so with several rows the last one in
            ' BENEF_REPERE order stays displayed. With no rows, the country code and motif keep
            ' the empty text set above.
            For Each tLigne2 In tdtPrevBenefHistoFille.Rows
                lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays.Text = IIf(tLigne2.Item("BENEF_CODEPAYS_BDF") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_CODEPAYS_BDF"), Object), "").ToString

                'On affiche le motif
                meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text = IIf(tLigne2.Item("BENEF_MOTIF1") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_MOTIF1"), Object), "").ToString
                ' The motif box always gets four lines joined by CrLf, one per BENEF_MOTIF column,
                ' so a null column becomes a blank line instead of shifting the later lines up.
                ' For example, "A", null, "C", null gives A, blank, C, blank.
                meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text += ControlChars.CrLf & IIf(tLigne2.Item("BENEF_MOTIF2") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_MOTIF2"), Object), "").ToString
                meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text += ControlChars.CrLf & IIf(tLigne2.Item("BENEF_MOTIF3") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_MOTIF3"), Object), "").ToString
                meFrame3VirEuroGroupeDeBenefDetailVirementMotif.Text += ControlChars.CrLf & IIf(tLigne2.Item("BENEF_MOTIF4") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_MOTIF4"), Object), "").ToString

                'On affiche la référence du virement
                lblFrame3VirEuroGroupeDeBenefDetailVirementReference.Text = IIf(tLigne2.Item("BENEF_REF_OPE") IsNot DBNull.Value, CType(tLigne2.Item("BENEF_REF_OPE"), Object), "").ToString

            Next
        End If

    End Sub
#End Region

#Region "Procédure pour mettre à jour VIREUR VIREMENT"

    ''' <summary>
    ''' Loads the bank whose ID_BANQUE equals General.gintIdElementSelectionne and fills the bank
    ''' panel from the first row. That global must hold the selected bank's id before this is
    ''' called, and the query must return a row whenever a table comes back.
    ''' </summary>
    Public Sub MAJDetailVIREUR_BANQUE()
        '+++ Procédure chargée de mettre à jour les champs du détail lors d'un clic sur une banque
        Dim tblRecherche As New DataTable
        Dim strRequete As String

        ' The global id is concatenated into the SQL text as a number.
        strRequete = "SELECT * FROM BANQUE WHERE BANQUE.ID_BANQUE=" & General.gintIdElementSelectionne & ";"

        tblRecherche = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, TurboDLL.AccesModules.ListeModule.ModuleVIREUR.BDD, True)

        ' The captions for the second and third address lines are set to one space before the
        ' query result is checked.
        lciFrame3VirEuroBanquesAdresse2.Text = " "
        lciFrame3VirEuroBanquesAdresse3.Text = " "

        If tblRecherche IsNot Nothing Then

            ' All six labels are emptied before they are refilled from the first row.
            lblFrame3VirEuroBanquesNom.Text = ""
            lblFrame3VirEuroBanquesCodePays.Text = ""
            lblFrame3VirEuroBanquesCodeBic.Text = ""

            lblFrame3VirEuroBanquesAdresse1.Text = ""
            lblFrame3VirEuroBanquesAdresse2.Text = ""
            lblFrame3VirEuroBanquesAdresse3.Text = ""


            ' A DBNull value shows as ten spaces here, not as an empty string. The name and
            ' country code are tested only for DBNull, so an empty stored value is shown as empty.
            lblFrame3VirEuroBanquesNom.Text = IIf(tblRecherche.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, CType(tblRecherche.Rows(0).Item("BQE_NOM"), Object), "          ").ToString
            lblFrame3VirEuroBanquesCodePays.Text = IIf(tblRecherche.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, CType(tblRecherche.Rows(0).Item("BQE_CODEPAYS"), Object), "          ").ToString
            ' The BIC and the three address lines also fall back to ten spaces when the stored
            ' string is empty. AndAlso keeps the DirectCast to String from running on a DBNull
            ' value.
            lblFrame3VirEuroBanquesCodeBic.Text = IIf(tblRecherche.Rows(0).Item("BQE_BIC") IsNot DBNull.Value AndAlso DirectCast(tblRecherche.Rows(0).Item("BQE_BIC"), String) <> "", CType(tblRecherche.Rows(0).Item("BQE_BIC"), Object), "          ").ToString
            lblFrame3VirEuroBanquesAdresse1.Text = IIf(tblRecherche.Rows(0).Item("BQE_AD1") IsNot DBNull.Value AndAlso DirectCast(tblRecherche.Rows(0).Item("BQE_AD1"), String) <> "", CType(tblRecherche.Rows(0).Item("BQE_AD1"), Object), "          ").ToString
            lblFrame3VirEuroBanquesAdresse2.Text = IIf(tblRecherche.Rows(0).Item("BQE_AD2") IsNot DBNull.Value AndAlso DirectCast(tblRecherche.Rows(0).Item("BQE_AD2"), String) <> "", CType(tblRecherche.Rows(0).Item("BQE_AD2"), Object), "          ").ToString
            lblFrame3VirEuroBanquesAdresse3.Text = IIf(tblRecherche.Rows(0).Item("BQE_AD3") IsNot DBNull.Value AndAlso DirectCast(tblRecherche.Rows(0).Item("BQE_AD3"), String) <> "", CType(tblRecherche.Rows(0).Item("BQE_AD3"), Object), "          ").ToString

        End If
    End Sub

#End Region

End Module
