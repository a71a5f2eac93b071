' Fills the detail panels of the VIREUR module for an ongoing transfer and for a history entry.
' The first routine loads one transfer joined to its beneficiary, copies its columns into labels,
' and turns three code columns into readable labels using lookup tables in the BPEURO database.
' The second takes the row selected in the history grid, refreshes the detail grid, and shows the
' entry's creation date and the row count of that grid. Both rely on shared state set elsewhere:
' the selected id, the current grid view, the display flag and the conversion rate.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Details

    ''' <summary>
    ''' Shows the transfer whose VIR_NUM equals gintIdElementSelectionne, so that global must hold
    ''' the chosen id before the call. Only rows with VIR_MODULE=1 are considered.
    ''' </summary>
    Public Sub MAJDetailVIREUR_EN_COURS()

        Dim DataTable As New DataTable
        Dim DT_Local As New DataTable
        Dim strSQL As String
        Dim strIBAN As String = Nothing

        ' The id is concatenated as a number. The inner join to BENEFICIAIRE drops a transfer that
        ' has no matching beneficiary. Only the first row returned is read.
        strSQL = "SELECT * FROM VIREMENT, BENEFICIAIRE WHERE Virement.VIR_NUM=" & gintIdElementSelectionne & _
                 " AND VIREMENT.ID_BENEF=BENEFICIAIRE.ID_BENEF AND VIR_MODULE=1 ORDER BY Virement.BENEF_CODE;"

        DataTable = BaseDeDonnees.RecupererDonneesBase(strSQL, ListeModule.ModuleVIREUR.BDD)
        ' These layout items are reset to a single space before the Nothing test, so they are
        ' reset even when no table comes back.
        lciFrame3VirEuroEncoursDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroEncoursDetailBenefAdresseBanque3.Text = " "

        ' All labels are cleared first. The fees and payment-mode labels are set only when their
        ' lookup finds a row, so without this clearing they would keep the previous transfer's
        ' text.
        If DataTable Is Nothing = False Then

            lblFrame3VirEuroEncoursDetailBenefCodeBenef.Text = ""
            lblFrame3VirEuroEncoursDetailBenefNomBenef.Text = ""
            lblFrame3VirEuroEncoursDetailBenefCompteBancaire.Text = ""
            lblFrame3VirEuroEncoursDetailBenefIbanBban.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.Text = ""
            lblFrame3VirEuroEncoursDetailBenefTelephone.Text = ""
            lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.Text = ""
            lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.Text = ""
            lblFrame3VirEuroEncoursDetailBenefEmail.Text = ""
            lblFrame3VirEuroEncoursDetailBenefNomBanque.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.Text = ""
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.Text = ""
            lblFrame3VirEuroEncoursDetailBenefBIC.Text = ""
            lblFrame3VirEuroEncoursDetailBenefCodePays.Text = ""

            lblFrame3VirEuroEncoursDetailVirementMontant.Text = ""
            lblFrame3VirEuroEncoursDetailVirementEquivalent.Text = ""
            lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Text = ""
            lblFrame3VirEuroEncoursDetailVirementReference.Text = ""
            lblFrame3VirEuroEncoursDetailVirementGroupe.Text = ""
            lblFrame3VirEuroEncoursDetailVirementCodePays.Text = ""
            lblFrame3VirEuroEncoursDetailVirementCodeEco.Text = ""
            lblFrame3VirEuroEncoursDetailVirementFrais.Text = ""
            lblFrame3VirEuroEncoursDetailVirementModeReglement.Text = ""
            meFrame3VirEuroEncoursDetailVirementMotif.Text = ""

            ' Pattern used throughout: a DBNull column becomes "" and any other value goes through
            ' ToString. The table-qualified column name takes the transfer's own BENEF_CODE rather
            ' than the beneficiary's.
            lblFrame3VirEuroEncoursDetailBenefCodeBenef.Text = IIf(DataTable.Rows(0).Item("VIREMENT.BENEF_CODE") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIREMENT.BENEF_CODE"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefNomBenef.Text = IIf(DataTable.Rows(0).Item("VIR_RS") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_RS"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefCompteBancaire.Text = IIf(DataTable.Rows(0).Item("VIR_AGENCE") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_AGENCE"), "").ToString

            ' If() short-circuits, so GeneralFormaterIbanBban and CStr are only reached for a
            ' non-null IBAN. A null IBAN gives "".
            strIBAN = If(DataTable.Rows(0).Item("VIR_IBAN") Is System.DBNull.Value, "", GeneralFormaterIbanBban(CStr(DataTable.Rows(0).Item("VIR_IBAN")), 1, "FR"))

            lblFrame3VirEuroEncoursDetailBenefIbanBban.Text = IIf(Not strIBAN Is System.DBNull.Value, strIBAN, "").ToString

            lblFrame3VirEuroEncoursDetailBenefAdresseBenef1.Text = IIf(DataTable.Rows(0).Item("VIR_AD1") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_AD1"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefAdresseBenef2.Text = IIf(DataTable.Rows(0).Item("VIR_AD2") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_AD2"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefAdresseBenef3.Text = IIf(DataTable.Rows(0).Item("VIR_AD3") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_AD3"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefTelephone.Text = IIf(DataTable.Rows(0).Item("VIR_TEL") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_TEL"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefIdentenfiantNational.Text = IIf(DataTable.Rows(0).Item("VIR_IDNAT") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_IDNAT"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefCodePaysBDF.Text = IIf(DataTable.Rows(0).Item("VIR_BENEF_CODEPAYS") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BENEF_CODEPAYS"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefEmail.Text = IIf(DataTable.Rows(0).Item("BENEF_MAIL") Is System.DBNull.Value = False, DataTable.Rows(0).Item("BENEF_MAIL"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefNomBanque.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_NOM") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_NOM"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque1.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_AD1") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_AD1"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque2.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_AD2") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_AD2"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefAdresseBanque3.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_AD3") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_AD3"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefBIC.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_BIC") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_BIC"), "").ToString
            lblFrame3VirEuroEncoursDetailBenefCodePays.Text = IIf(DataTable.Rows(0).Item("VIR_BQE_CODEPAYS") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_BQE_CODEPAYS"), "").ToString

            ' If() is used rather than IIf so that CStr never receives DBNull. The amount is
            ' formatted with 2 decimals and suffixed with " EUR".
            lblFrame3VirEuroEncoursDetailVirementMontant.Text = If(DataTable.Rows(0).Item("VIR_MONTANT") Is System.DBNull.Value = False, FormaterMontant(CStr(DataTable.Rows(0).Item("VIR_MONTANT")), 2) & " EUR", "").ToString
            If gblnAfficherEquivalent Then
                ' The equivalent is the amount multiplied by ValeurEuro, shown with " FRF". For
                ' example, with an amount of 100 and a rate of 2, FormaterMontant receives "200".
                ' When gblnAfficherEquivalent is off, the label stays empty from the clearing
                ' above.
                lblFrame3VirEuroEncoursDetailVirementEquivalent.Text = If(DataTable.Rows(0).Item("VIR_MONTANT") Is System.DBNull.Value = False, FormaterMontant(CStr(CDbl(DataTable.Rows(0).Item("VIR_MONTANT")) * ValeurEuro), 2) & " FRF", "").ToString
            End If
            ' A missing execution date shows the translated "Non définie" instead of an empty
            ' label.
            If DataTable.Rows(0).Item("VIR_EXECUTION") Is System.DBNull.Value Then
                lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Text = Traduire("Non définie")
            Else
                ' Keeps the first ten characters of the value's text form. When that text starts
                ' with a dd/MM/yyyy date, this leaves only the date and drops the time.
                lblFrame3VirEuroEncoursDetailVirementExecutionPrev.Text = Left(CStr(DataTable.Rows(0).Item("VIR_EXECUTION")), 10)
            End If
            lblFrame3VirEuroEncoursDetailVirementReference.Text = IIf(DataTable.Rows(0).Item("VIR_REF_OPE") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_REF_OPE"), "").ToString
            lblFrame3VirEuroEncoursDetailVirementGroupe.Text = IIf(DataTable.Rows(0).Item("VIR_REPERE") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_REPERE"), "").ToString
            lblFrame3VirEuroEncoursDetailVirementCodePays.Text = IIf(DataTable.Rows(0).Item("VIR_CODEPAYS_BDF") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_CODEPAYS_BDF"), "").ToString

            ' Codes are looked up in the BPEURO database, not the VIREUR one. Doubling apostrophes
            ' keeps a code that contains a quote inside the SQL literal. A null VIR_ECO turns into
            ' "" through ToString, so the query then searches for an empty code.
            strSQL = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(DataTable.Rows(0).Item("VIR_ECO").ToString, "'", "''") & "';"
            DT_Local = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)

            If Not DT_Local Is Nothing AndAlso DT_Local.Rows.Count > 0 Then
                lblFrame3VirEuroEncoursDetailVirementCodeEco.Text = IIf(DT_Local.Rows(0).Item("Libelle") Is System.DBNull.Value = False, DT_Local.Rows(0).Item("Libelle"), "").ToString
            Else
                ' Only the economic code gets a fallback text; the fees and payment mode below are
                ' left empty when their code is not found.
                lblFrame3VirEuroEncoursDetailVirementCodeEco.Text = Traduire("Non renseigné")
            End If
            ' Same lookup as the economic code, this time against CODE_FRAIS using VIR_FRAIS.
            strSQL = "SELECT * FROM CODE_FRAIS WHERE Code='" & Replace(DataTable.Rows(0).Item("VIR_FRAIS").ToString, "'", "''") & "';"
            DT_Local = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)

            If Not DT_Local Is Nothing AndAlso DT_Local.Rows.Count > 0 Then
                lblFrame3VirEuroEncoursDetailVirementFrais.Text = IIf(DT_Local.Rows(0).Item("Libelle") Is System.DBNull.Value = False, DT_Local.Rows(0).Item("Libelle"), "").ToString
            End If
            ' Same lookup again against CODE_REGLEMENT using VIR_MODE_REG.
            strSQL = "SELECT * FROM CODE_REGLEMENT WHERE Code='" & Replace(DataTable.Rows(0).Item("VIR_MODE_REG").ToString, "'", "''") & "';"
            DT_Local = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)

            If Not DT_Local Is Nothing AndAlso DT_Local.Rows.Count > 0 Then
                lblFrame3VirEuroEncoursDetailVirementModeReglement.Text = IIf(DT_Local.Rows(0).Item("Libelle") Is System.DBNull.Value = False, DT_Local.Rows(0).Item("Libelle"), "").ToString
            End If

            ' The memo is built from the four reason columns joined by CRLF. A null column becomes
            ' an empty line, so the text always holds three line breaks, which keeps each part on
            ' its own line.
            meFrame3VirEuroEncoursDetailVirementMotif.Text = IIf(DataTable.Rows(0).Item("VIR_MOTIF1") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_MOTIF1"), "").ToString
            meFrame3VirEuroEncoursDetailVirementMotif.Text &= vbCrLf & IIf(DataTable.Rows(0).Item("VIR_MOTIF2") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_MOTIF2"), "").ToString
            meFrame3VirEuroEncoursDetailVirementMotif.Text &= vbCrLf & IIf(DataTable.Rows(0).Item("VIR_MOTIF3") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_MOTIF3"), "").ToString
            meFrame3VirEuroEncoursDetailVirementMotif.Text &= vbCrLf & IIf(DataTable.Rows(0).Item("VIR_MOTIF4") Is System.DBNull.Value = False, DataTable.Rows(0).Item("VIR_MOTIF4"), "").ToString
        End If


    End Sub

    ''' <summary>
    ''' Shows the history entry selected in the current grid view.
    ''' </summary>
    Public Sub MAJDetailVIREUR_HISTORIQUE()
        Dim DR_Historique As DataRow
        Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView

        GridView = DatagridRecupererView()
        ' The selected row is captured before DetailRemplirRafraichirDatagrid runs. The count
        ' shown below reads DataViewGrid after that refresh, so the two calls must stay in this
        ' order.
        DR_Historique = DataGridRecupererLigneSelectionnee(GridView)
        DetailRemplirRafraichirDatagrid()

        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Text = ""
        lblFrame3VirEuroHistoriqueNombreVirements.Text = ""

        lblFrame3VirEuroHistoriqueRemiseCreeeLe.Text = IIf(DR_Historique.Item("REV_CREATION") Is System.DBNull.Value = False, Format(DR_Historique.Item("REV_CREATION"), "dd/MM/yyyy"), "").ToString
        ' Counts the rows of the DataView's underlying table, so any row filter set on the view
        ' does not change the number shown.
        lblFrame3VirEuroHistoriqueNombreVirements.Text = DataViewGrid.Table.Rows.Count.ToString
    End Sub
End Module
