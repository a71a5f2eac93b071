' Fills the MT101 detail panels from the database. One routine shows a beneficiary group entry for
' the row selected in DataGrid1: the beneficiary, its bank domiciliation, the amount, the euro
' equivalent and the transfer references. The other shows one bank chosen through
' gintIdElementSelectionne. Both build SQL text by concatenation, read it through
' TurboDLL.BaseDeDonnees.RecupererDonneesBase from the MT101 module database, and copy the first
' result row into labels with a placeholder for DBNull. The beneficiary routine also reads a
' conversion rate from the PAYSDEVISE database before it formats amounts.
Imports System.Data.SqlClient
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports SuiteEntreprise.Traitements
Imports TurboDLL.AccesModules
Imports DevExpress.XtraGauges.Core.Model
Imports TurboDLL.Dossiers
Partial Module Details

    ''' <summary>
    ''' Shows the beneficiary group detail for the selected grid row in three steps: the joined
    ''' beneficiary, domiciliation and bank row, then the currency rate, then the repere rows that
    ''' carry the transfer reason and reference.
    ''' </summary>
    Public Sub MAJDetailMT101_GROUPE_BENEF()
        Dim dtBenef As New DataTable, dtRepere As New DataTable, dtDevise As New DataTable
        Dim dblTaux As Double = 0
        Dim drRepere As DataRow
        Dim strRequete As String
        Dim strMontant As String, strString As String
        Dim grdView As GridView = DataGrid1.DatagridRecupererView()
        Dim drLigneSelectionnee As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(grdView)
        ' Joins domiciliation, beneficiary, repere and bank on ID_BENEF, DOB_CODE and ID_BANQUE,
        ' limited to the selected row's keys. DirectCast needs VIR_REPERE as String and DOB_CODE
        ' and ID_BENEF as Integer, so a DBNull in any of them throws before any query runs. Single
        ' quotes in VIR_REPERE are doubled so the text stays one SQL literal.
        strRequete = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, REPERE_BENEFICIAIRE, BANQUE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & DirectCast(drLigneSelectionnee.Item("VIR_REPERE"), String).Replace("'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=" & DirectCast(drLigneSelectionnee.Item("DOB_CODE"), Integer).ToString & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE AND BENEFICIAIRE.ID_BENEF=" & DirectCast(drLigneSelectionnee.Item("ID_BENEF"), Integer).ToString & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
        dtBenef = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleMT101.BDD)
        If Not dtBenef Is Nothing AndAlso dtBenef.Rows.Count > 0 Then
            ' The rate is looked up by the ISO code in BENEF_DEVISE of the first beneficiary row.
            ' When no beneficiary row comes back, dtDevise keeps its empty New DataTable, so the
            ' check below falls back to a zero rate.
            strRequete = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & DirectCast(dtBenef.Rows(0).Item("BENEF_DEVISE"), String).Replace("'", "''") & "';"
            dtDevise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeBDD.PAYSDEVISE)
        End If
        ' A zero rate later stops the euro equivalent from being written, so a missing currency
        ' row hides that caption.
        If Not dtDevise Is Nothing AndAlso dtDevise.Rows.Count > 0 Then
            dblTaux = dtDevise.Rows(0).Item("DEV_TAUX")
        Else
            dblTaux = 0
        End If
        ' Layout item captions are blanked first so that text from a previously selected row does
        ' not stay on screen. The equivalent caption is written again only for non-EUR amounts
        ' with a positive rate.
        lciFrame3MT101GroupeDeBenefDetailVirementEquivalent.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Text = " "

        If Not dtBenef Is Nothing AndAlso dtBenef.Rows.Count > 0 Then
            strMontant = Nothing
            strString = Nothing

            ' Each label takes the column value of the first joined row, or an empty string when
            ' the column is DBNull; any further rows of the join are ignored.
            lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef.Text = IIf(dtBenef.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_CODE"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefNomBenef.Text = IIf(dtBenef.Rows(0).Item("BENEF_RS") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_RS"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1.Text = IIf(dtBenef.Rows(0).Item("BENEF_AD1") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_AD1"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2.Text = IIf(dtBenef.Rows(0).Item("BENEF_AD2") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_AD2"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3.Text = IIf(dtBenef.Rows(0).Item("BENEF_AD3") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_AD3"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefTelephone.Text = IIf(dtBenef.Rows(0).Item("BENEF_TEL") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_TEL"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefEmail.Text = IIf(dtBenef.Rows(0).Item("BENEF_MAIL") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_MAIL"), "").ToString 'RECUPERE
            lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational.Text = IIf(dtBenef.Rows(0).Item("BENEF_IDNAT") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_IDNAT"), "").ToString 'RECUPERE
            lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF.Text = IIf(dtBenef.Rows(0).Item("BENEF_CODEPAYS") IsNot DBNull.Value, dtBenef.Rows(0).Item("BENEF_CODEPAYS"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefNomBanque.Text = IIf(dtBenef.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_NOM"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1.Text = IIf(dtBenef.Rows(0).Item("BQE_AD1") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_AD1"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2.Text = IIf(dtBenef.Rows(0).Item("BQE_AD2") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_AD2"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3.Text = IIf(dtBenef.Rows(0).Item("BQE_AD3") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_AD3"), "").ToString
            lblFrame3MT101GroupeDeBenefDetailBenefBIC.Text = IIf(dtBenef.Rows(0).Item("BQE_BIC") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_BIC"), "").ToString 'RECUPERE
            lblFrame3MT101GroupeDeBenefDetailBenefCodePays.Text = IIf(dtBenef.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, dtBenef.Rows(0).Item("BQE_CODEPAYS"), "").ToString
            'MAJ Vues corrigée le 03.04.18
            lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire.Text = IIf(dtBenef.Rows(0).Item("DOB_AGENCE") IsNot DBNull.Value, dtBenef.Rows(0).Item("DOB_AGENCE"), "").ToString 'RECUPERE
            ' The IBAN/BBAN is formatted only when the account number, its type and the
            ' beneficiary country code are all present and non-empty, since
            ' GeneralFormaterIbanBban is given all three. Otherwise the label gets an empty
            ' string.
            If dtBenef.Rows(0).Item("DOB_IBAN") IsNot DBNull.Value AndAlso DirectCast(dtBenef.Rows(0).Item("DOB_IBAN"), String) <> "" AndAlso _
               dtBenef.Rows(0).Item("DOB_TYPE") IsNot DBNull.Value AndAlso DirectCast(dtBenef.Rows(0).Item("DOB_TYPE"), String) <> "" AndAlso _
               dtBenef.Rows(0).Item("BENEF_CODEPAYS") IsNot DBNull.Value AndAlso DirectCast(dtBenef.Rows(0).Item("BENEF_CODEPAYS"), String) <> "" Then
                strString = General.GeneralFormaterIbanBban(dtBenef.Rows(0).Item("DOB_IBAN"), dtBenef.Rows(0).Item("DOB_TYPE"), dtBenef.Rows(0).Item("BENEF_CODEPAYS"))

            Else
                strString = ""
            End If
            lblFrame3MT101GroupeDeBenefDetailVirementIBAN.Text = IIf(CObj(strString) IsNot DBNull.Value, strString, "").ToString 'RECUPERE
            ' A numeric amount is formatted with the beneficiary's own BENEF_NBDECIMALE count, and
            ' a non-null amount that IsNumeric rejects falls back to two decimals. A DBNull amount
            ' leaves strMontant as Nothing and the amount label empty.
            If dtBenef.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value AndAlso dtBenef.Rows(0).Item("BENEF_MONTANT") IsNot Nothing AndAlso (IsNumeric(dtBenef.Rows(0).Item("BENEF_MONTANT"))) Then
                strMontant = TurboDLL.General.FormaterMontant(CStr(dtBenef.Rows(0).Item("BENEF_MONTANT")), dtBenef.Rows(0).Item("BENEF_NBDECIMALE"))
            ElseIf dtBenef.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value Then
                strMontant = TurboDLL.General.FormaterMontant(CStr(dtBenef.Rows(0).Item("BENEF_MONTANT")), 2)
            End If
            lblFrame3MT101GroupeDeBenefDetailVirementMontant.Text = IIf(dtBenef.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value, strMontant & " " & DirectCast(dtBenef.Rows(0).Item("BENEF_DEVISE"), String), "").ToString
            ' For a non-EUR currency the amount is multiplied by DEV_TAUX and shown with two
            ' decimals and an EUR suffix; for example, 100 USD at a rate of 0.9 passes 90 to
            ' FormaterMontant. EUR amounts, DBNull currencies and a zero rate leave the caption
            ' blank.
            If dtBenef.Rows(0).Item("BENEF_DEVISE") IsNot DBNull.Value AndAlso DirectCast(dtBenef.Rows(0).Item("BENEF_DEVISE"), String) <> "EUR" AndAlso dblTaux > 0 Then lblFrame3MT101GroupeDeBenefDetailVirementEquivalent.Text = If(dtBenef.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CDbl(dtBenef.Rows(0).Item("BENEF_MONTANT")) * dblTaux, 2) & " EUR", "").ToString

            ' Queries the repere table again with the same three keys to read this transfer's
            ' country code, reason lines and operation reference.
            strRequete = "SELECT * FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & DirectCast(drLigneSelectionnee.Item("VIR_REPERE"), String).Replace("'", "''") & "' AND REPERE_BENEFICIAIRE.ID_BENEF=" & DirectCast(drLigneSelectionnee.Item("ID_BENEF"), Integer).ToString & " AND REPERE_BENEFICIAIRE.DOB_CODE=" & DirectCast(drLigneSelectionnee.Item("DOB_CODE"), Integer).ToString & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
            dtRepere = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleMT101.BDD)
            ' Each returned row overwrites the same controls, so when several rows match, the last
            ' one in BENEF_REPERE order stays displayed. With no rows, these controls keep
            ' whatever text they held before.
            For Each drRepere In dtRepere.Rows
                ' Below, the four BENEF_MOTIF parts are joined with no separator and DBNull parts
                ' count as empty, so the reason box shows them as one continuous text.
                lblFrame3MT101GroupeDeBenefDetailVirementCodePays.Text = IIf(drRepere.Item("BENEF_CODEPAYS_BDF") IsNot DBNull.Value, drRepere.Item("BENEF_CODEPAYS_BDF"), "").ToString

                'MAJ Vue 09.05.18
                meFrame3MT101GroupeDeBenefDetailVirementMotif.Text = IIf(drRepere.Item("BENEF_MOTIF1") IsNot DBNull.Value, drRepere.Item("BENEF_MOTIF1"), "").ToString & IIf(drRepere.Item("BENEF_MOTIF2") IsNot DBNull.Value, drRepere.Item("BENEF_MOTIF2"), "").ToString & IIf(drRepere.Item("BENEF_MOTIF3") IsNot DBNull.Value, drRepere.Item("BENEF_MOTIF3"), "").ToString & IIf(drRepere.Item("BENEF_MOTIF4") IsNot DBNull.Value, drRepere.Item("BENEF_MOTIF4"), "").ToString 'RECUPERE

                lblFrame3MT101GroupeDeBenefDetailVirementReference.Text = IIf(drRepere.Item("BENEF_REF_OPE") IsNot DBNull.Value, drRepere.Item("BENEF_REF_OPE"), "").ToString

            Next
        End If
    End Sub
    ''' <summary>
    ''' Shows the name, country code, BIC and address lines of one bank. The bank is chosen by
    ''' gintIdElementSelectionne, which is turned into text with CStr and inserted unquoted into the
    ''' query.
    ''' </summary>
    Public Sub MAJDetailMT101_BANQUE()
        Dim dtBanque As New DataTable
        Dim strRequete As String
        strRequete = "SELECT * FROM BANQUE WHERE BANQUE.ID_BANQUE=" & CStr(gintIdElementSelectionne) & ";"
        dtBanque = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleMT101.BDD)
        ' Two address captions are blanked before loading so that an earlier bank's text does not
        ' remain when no row is found.
        lvlFrame3MT101BanquesAdresse1.Text = " "
        lciFrame3MT101BanquesAdresse3.Text = " "
        If Not dtBanque Is Nothing AndAlso dtBanque.Rows.Count > 0 Then
            ' Missing values show a ten-space placeholder instead of an empty string. Name and
            ' country code are only tested for DBNull, while BIC and the address lines also treat
            ' an empty string as missing.
            lblFrame3MT101BanquesNom.Text = IIf(dtBanque.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, dtBanque.Rows(0).Item("BQE_NOM"), "          ").ToString
            lblFrame3MT101BanquesCodePays.Text = IIf(dtBanque.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, dtBanque.Rows(0).Item("BQE_CODEPAYS"), "          ").ToString
            lblFrame3MT101BanquesCodeBic.Text = IIf(dtBanque.Rows(0).Item("BQE_BIC") IsNot DBNull.Value AndAlso DirectCast(dtBanque.Rows(0).Item("BQE_BIC"), String) <> "", dtBanque.Rows(0).Item("BQE_BIC"), "          ").ToString
            lblFrame3MT101BanquesAdresse1.Text = IIf(dtBanque.Rows(0).Item("BQE_AD1") IsNot DBNull.Value AndAlso DirectCast(dtBanque.Rows(0).Item("BQE_AD1"), String) <> "", dtBanque.Rows(0).Item("BQE_AD1"), "          ").ToString
            lvlFrame3MT101BanquesAdresse2.Text = IIf(dtBanque.Rows(0).Item("BQE_AD2") IsNot DBNull.Value AndAlso DirectCast(dtBanque.Rows(0).Item("BQE_AD2"), String) <> "", dtBanque.Rows(0).Item("BQE_AD2"), "          ").ToString
            lvlFrame3MT101BanquesAdresse3.Text = IIf(dtBanque.Rows(0).Item("BQE_AD3") IsNot DBNull.Value AndAlso DirectCast(dtBanque.Rows(0).Item("BQE_AD3"), String) <> "", dtBanque.Rows(0).Item("BQE_AD3"), "          ").ToString
        End If
    End Sub
End Module
