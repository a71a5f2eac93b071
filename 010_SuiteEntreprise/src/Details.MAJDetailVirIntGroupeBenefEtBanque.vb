' Fills two detail panels of the VIRINT module from database rows: one for a beneficiary of a
' grouped transfer and one for a bank. The beneficiary routine starts from the row selected in
' DataGrid1. It joins beneficiary, domiciliation, repere and bank tables on that row's keys and
' reads a currency rate from the PAYSDEVISE database. It then writes labels, formatting IBAN and
' amount through TurboDLL.General, and ends with motif and reference data from
' REPERE_BENEFICIAIRE. The bank routine reads one BANQUE row chosen by gintIdElementSelectionne.
' Both routines reset some layout texts to a single space before filling them.
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Imports DevExpress.XtraEditors
Imports System.Data.SqlClient


Partial Module Details

    ''' <summary>
    ''' Shows the selected grid row's beneficiary, domiciliation, bank, amount and transfer
    ''' reference. The selected row must carry non-null VIR_REPERE (String) and DOB_CODE and
    ''' ID_BENEF (Integer), because DirectCast on DBNull throws.
    ''' </summary>
    Public Sub MAJDetailVIRINT_GROUPE_BENEF()
        Dim tmpDATATABLEBenef As New DataTable
        Dim tmpDATATABLERepere As New DataTable
        Dim tmpDATATABLEDevise As New DataTable
        Dim RowRepere As DataRow
        ' Holds the currency rate read from DEVISE. It stays 0 when no rate is found, and 0
        ' suppresses the EUR equivalent further down.
        Dim i As Double = 0

        Dim sSQL As String
        Dim fMontant As String
        Dim fIBAN As String

        Dim tmpDATAROWSelection As DataRow
        Dim tmpDATAGRIDViewSelection As DevExpress.XtraGrid.Views.Grid.GridView

        tmpDATAGRIDViewSelection = DataGrid1.DatagridRecupererView
        tmpDATAROWSelection = DataGrid1.DataGridRecupererLigneSelectionnee(tmpDATAGRIDViewSelection)

        ' Quotes in the repere are doubled so it stays inside the SQL literal. The integer keys
        ' are inserted with ToString. Although several rows may match, only Rows(0) is used below.
        sSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, REPERE_BENEFICIAIRE, BANQUE " _
             & "WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(DirectCast(tmpDATAROWSelection.Item("VIR_REPERE"), String), "'", "''") & "' " _
             & "AND REPERE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF " _
             & "AND DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF " _
             & "AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE " _
             & "AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=" & DirectCast(tmpDATAROWSelection.Item("DOB_CODE"), Integer).ToString & " " _
             & "AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE " _
             & "AND BENEFICIAIRE.ID_BENEF=" & DirectCast(tmpDATAROWSelection.Item("ID_BENEF"), Integer).ToString & " " _
             & "ORDER BY BENEFICIAIRE.BENEF_CODE;"

        tmpDATATABLEBenef = RecupererDonneesBase(sSQL, ListeModule.ModuleVIRINT.BDD(), True)

        If Not tmpDATATABLEBenef Is Nothing AndAlso tmpDATATABLEBenef.Rows.Count > 0 Then
            ' The rate comes from a different database (ListeBDD.PAYSDEVISE), looked up by the
            ' beneficiary's ISO currency code in BENEF_DEVISE. That column must not be null here.
            sSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(DirectCast(tmpDATATABLEBenef.Rows(0)("BENEF_DEVISE"), String), "'", "''") & "';"
            tmpDATATABLEDevise = RecupererDonneesBase(sSQL, ListeBDD.PAYSDEVISE, True)

            If Not tmpDATATABLEDevise Is Nothing Then
                If tmpDATATABLEDevise.Rows.Count > 0 Then
                    ' With a DEV_TAUX of 0.92, i becomes 0.92 and is later multiplied by the
                    ' amount.
                    i = CType(tmpDATATABLEDevise.Rows(0)("DEV_TAUX"), Double)
                Else
                    i = 0
                End If
            End If
        End If

        ' These layout texts are reset on every call, so values from a previously shown
        ' beneficiary do not remain when the new one has no data.
        lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Text = " "

        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Text = " "

        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Text = " "

        If Not tmpDATATABLEBenef Is Nothing AndAlso tmpDATATABLEBenef.Rows.Count > 0 Then

            ' fMontant stays Nothing when BENEF_MONTANT is null, which the IIf on the amount label
            ' then covers.
            fMontant = Nothing
            fIBAN = Nothing

            ' Each label shows an empty string for a null column, so nulls never reach the Text
            ' property.
            lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_CODE") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_CODE"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_RS") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_RS"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_AD1") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_AD1"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_AD2") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_AD2"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_AD3") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_AD3"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefTelephone.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_TEL") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_TEL"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefEmail.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_MAIL") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_MAIL"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_IDNAT") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_IDNAT"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_CODEPAYS") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BENEF_CODEPAYS"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_NOM") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_NOM"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_AD1") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_AD1"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_AD2") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_AD2"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_AD3") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_AD3"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefBIC.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_BIC") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_BIC"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailBenefCodePays.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BQE_CODEPAYS") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("BQE_CODEPAYS"), "").ToString
            lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("DOB_AGENCE") IsNot System.DBNull.Value, tmpDATATABLEBenef.Rows(0).Item("DOB_AGENCE"), "").ToString

            ' The IBAN or BBAN is formatted only when the number, its type and the beneficiary
            ' country are all present and non-empty. DOB_TYPE is read as a string and converted to
            ' Integer by CType, so it must hold a numeric text.
            If tmpDATATABLEBenef.Rows(0).Item("DOB_IBAN") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLEBenef.Rows(0).Item("DOB_IBAN"), String) <> "" AndAlso _
               tmpDATATABLEBenef.Rows(0).Item("DOB_TYPE") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLEBenef.Rows(0).Item("DOB_TYPE"), String) <> "" AndAlso _
               tmpDATATABLEBenef.Rows(0).Item("BENEF_CODEPAYS") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLEBenef.Rows(0).Item("BENEF_CODEPAYS"), String) <> "" Then
                fIBAN = General.GeneralFormaterIbanBban(CType(tmpDATATABLEBenef.Rows(0).Item("DOB_IBAN"), String), CType(tmpDATATABLEBenef.Rows(0).Item("DOB_TYPE"), Integer), CType(tmpDATATABLEBenef.Rows(0).Item("BENEF_CODEPAYS"), String))
            Else
                fIBAN = ""
            End If
            ' fIBAN is always a String here, never DBNull, so this IIf always yields fIBAN.
            lblFrame3VirIntGroupeDeBenefDetailVirementIBAN.Text = IIf(fIBAN IsNot System.DBNull.Value, fIBAN, "").ToString

            ' A numeric amount is formatted with the beneficiary's own BENEF_NBDECIMALE decimals.
            ' A non-null non-numeric value falls to the branch below with a fixed 2 decimals.
            If tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT") IsNot System.DBNull.Value AndAlso _
               tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT") Is Nothing = False AndAlso _
               IsNumeric(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT")) Then
                fMontant = TurboDLL.General.FormaterMontant(CType(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT"), String), CType(tmpDATATABLEBenef.Rows(0).Item("BENEF_NBDECIMALE"), Integer))
            ElseIf tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT") IsNot System.DBNull.Value Then
                fMontant = TurboDLL.General.FormaterMontant(CType(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT"), String), 2)
            End If

            ' IIf evaluates both branches, so BENEF_DEVISE is read and cast even when the amount
            ' is null. Otherwise the label shows the formatted amount followed by the currency
            ' code.
            lblFrame3VirIntGroupeDeBenefDetailVirementMontant.Text = IIf(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT") IsNot System.DBNull.Value, fMontant & " " & DirectCast(tmpDATATABLEBenef.Rows(0).Item("BENEF_DEVISE"), String), "").ToString
            If tmpDATATABLEBenef.Rows(0).Item("BENEF_DEVISE") IsNot System.DBNull.Value Then
                ' The equivalent is shown only for non-EUR currencies with a positive rate. For
                ' example, 100 in USD at rate 0.92 gives 92, which is passed to FormaterMontant
                ' with 2 decimals and shown with " EUR".
                If DirectCast(tmpDATATABLEBenef.Rows(0).Item("BENEF_DEVISE"), String) <> "EUR" AndAlso i > 0 Then
                    lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent.Text = If(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT") IsNot System.DBNull.Value, TurboDLL.General.FormaterMontant(CType(CType(tmpDATATABLEBenef.Rows(0).Item("BENEF_MONTANT"), Double) * CType(i, Double), String), 2) & " EUR", "").ToString
                End If
            End If

            ' The second query uses the same three keys as the first, this time against
            ' REPERE_BENEFICIAIRE alone, to get the motif lines, BDF country code and operation
            ' reference.
            sSQL = "SELECT * " _
                 & "FROM REPERE_BENEFICIAIRE " _
                 & "WHERE REPERE_BENEFICIAIRE.BENEF_REPERE='" & Replace(DirectCast(tmpDATAROWSelection.Item("VIR_REPERE"), String), "'", "''") & "' " _
                 & "AND REPERE_BENEFICIAIRE.ID_BENEF=" & DirectCast(tmpDATAROWSelection.Item("ID_BENEF"), Integer).ToString & " " _
                 & "AND REPERE_BENEFICIAIRE.DOB_CODE=" & DirectCast(tmpDATAROWSelection.Item("DOB_CODE"), Integer).ToString & " " _
                 & "ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

            tmpDATATABLERepere = RecupererDonneesBase(sSQL, ListeModule.ModuleVIRINT.BDD(), True)


            If Not tmpDATATABLERepere Is Nothing Then
            ' Each matching row overwrites the same labels, so when several rows match, the last
            ' one in BENEF_REPERE order is what stays displayed.
            For Each RowRepere In tmpDATATABLERepere.Rows

                lblFrame3VirIntGroupeDeBenefDetailVirementCodePays.Text = IIf(RowRepere.Item("BENEF_CODEPAYS_BDF") IsNot System.DBNull.Value, RowRepere.Item("BENEF_CODEPAYS_BDF"), "").ToString
                ' The four motif parts are joined with no separator. Any spacing between them must
                ' already be in the stored values.
                meFrame3VirIntGroupeDeBenefDetailVirementMotif.Text = IIf(RowRepere.Item("BENEF_MOTIF1") IsNot System.DBNull.Value, RowRepere.Item("BENEF_MOTIF1"), "").ToString & _
                                                                      IIf(RowRepere.Item("BENEF_MOTIF2") IsNot System.DBNull.Value, RowRepere.Item("BENEF_MOTIF2"), "").ToString & _
                                                                      IIf(RowRepere.Item("BENEF_MOTIF3") IsNot System.DBNull.Value, RowRepere.Item("BENEF_MOTIF3"), "").ToString & _
                                                                      IIf(RowRepere.Item("BENEF_MOTIF4") IsNot System.DBNull.Value, RowRepere.Item("BENEF_MOTIF4"), "").ToString
                lblFrame3VirIntGroupeDeBenefDetailVirementReference.Text = IIf(RowRepere.Item("BENEF_REF_OPE") IsNot System.DBNull.Value, RowRepere.Item("BENEF_REF_OPE"), "").ToString

            Next RowRepere
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the bank whose ID_BANQUE is in gintIdElementSelectionne. A missing field is shown as a
    ''' ten-space placeholder instead of an empty string.
    ''' </summary>
    Public Sub MAJDetailVIRINT_BANQUE()
        Dim tmpDATATABLE As New DataTable
        Dim sSQL As String

        ' The identifier is concatenated straight into the SQL text, so it must hold a numeric
        ' value for the query to be valid.
        sSQL = "SELECT * " _
             & "FROM BANQUE " _
             & "WHERE BANQUE.ID_BANQUE=" & gintIdElementSelectionne & ";"

        tmpDATATABLE = RecupererDonneesBase(sSQL, ListeModule.ModuleVIRINT.BDD(), True)

        ' These layout texts are cleared before the fields are filled.
        lvlFrame3VirIntBanquesAdresse1.Text = " "

        lciFrame3VirIntBanquesAdresse1.Text = " "
        lciFrame3VirIntBanquesAdresse3.Text = " "

        ' Only a Nothing result is excluded. Rows(0) below still needs at least one row, so an
        ' unknown identifier with an empty result table would throw.
        If Not tmpDATATABLE Is Nothing Then

            ' Name and country code use the placeholder only for null. BIC and the address lines
            ' also treat an empty string as missing, and their DirectCast requires string columns.
            lblFrame3VirIntBanquesNom.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_NOM") IsNot System.DBNull.Value, tmpDATATABLE.Rows(0).Item("BQE_NOM"), "          ").ToString
            lblFrame3VirIntBanquesCodePays.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_CODEPAYS") IsNot System.DBNull.Value, tmpDATATABLE.Rows(0).Item("BQE_CODEPAYS"), "          ").ToString
            lblFrame3VirIntBanquesCodeBic.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_BIC") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLE.Rows(0).Item("BQE_BIC"), String) <> "", tmpDATATABLE.Rows(0).Item("BQE_BIC"), "          ").ToString
            lblFrame3VirIntBanquesAdresse1.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_AD1") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLE.Rows(0).Item("BQE_AD1"), String) <> "", tmpDATATABLE.Rows(0).Item("BQE_AD1"), "          ").ToString
            lvlFrame3VirIntBanquesAdresse2.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_AD2") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLE.Rows(0).Item("BQE_AD2"), String) <> "", tmpDATATABLE.Rows(0).Item("BQE_AD2"), "          ").ToString
            lvlFrame3VirIntBanquesAdresse3.Text = IIf(tmpDATATABLE.Rows(0).Item("BQE_AD3") IsNot System.DBNull.Value AndAlso DirectCast(tmpDATATABLE.Rows(0).Item("BQE_AD3"), String) <> "", tmpDATATABLE.Rows(0).Item("BQE_AD3"), "          ").ToString
        End If
    End Sub

End Module
