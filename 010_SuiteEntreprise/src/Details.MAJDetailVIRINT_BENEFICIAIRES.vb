' Fills the beneficiary detail panel of the VIRINT module for the beneficiary whose id is in
' gintIdElementSelectionne. One joined query returns the beneficiary with its bank accounts and
' each account's bank. The first row fills the header labels. Each row that has an account becomes
' a row of the grid table held in gfrmFormDonnees.DataSetGrilleFrame3. For each account, a second
' query reads its groups from REPERE_BENEFICIAIRE and packs them into one multi-line cell. That
' shared table is emptied and refilled on every call.
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TurboDLL.AccesModules
Imports ControlUtil


Partial Module Details


    Public Sub MAJDetailVIRINT_BENEFICIAIRES()

        Dim DT As New DataTable
        Dim DT2 As New DataTable
        Dim StrSql As String
        Dim DtvGrilleFrame3 As DataView
        Dim indice As Integer
        Dim j As Integer
        Dim pseIBANBIC As String

        ' The left joins give one row per account. A beneficiary with no account still returns one
        ' row, with null account and bank columns, so the header labels get filled while the grid
        ' stays empty.
        StrSql = "SELECT * FROM Beneficiaire LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) ON Beneficiaire.ID_BENEF=DOMICILIATION_Beneficiaire.ID_BENEF WHERE BENEFICIAIRE.ID_BENEF=" & gintIdElementSelectionne & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
        DT = TurboDLL.BaseDeDonnees.RecupererDonneesBase(StrSql, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD, True)
        ' Only these two captions are reset up front. If the query returns no row, the labels and
        ' the grid keep whatever an earlier call put in them.
        lciFrame3VirIntBeneficiairesCpVille.Text = " "
        lciFrame3VirIntBeneficiairesComplement.Text = " "
        If DT.Rows.Count <> 0 Then
            indice = 0
            j = 0
            pseIBANBIC = Nothing

            ' The grid is bound to a view over the shared form table. Clearing and refilling that
            ' table is what changes the grid's contents.
            DtvGrilleFrame3 = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIREUR_BENFICIAIRES"))
            gcFrame3VirIntBeneficiaires.DataSource = DtvGrilleFrame3
            ' BeginLoadData suspends notifications, index upkeep and constraints until the
            ' matching EndLoadData after the loop.
            DtvGrilleFrame3.Table.BeginLoadData()
            DtvGrilleFrame3.Table.Clear()
            If Not DT Is Nothing Then
                For Each DR As DataRow In DT.Rows
                    If indice = 0 Then
                        ' Text fields pass through ComblerString with a space and a width of 35.
                        ' The width is 20 for the phone and 17 for the national id. E-mail and
                        ' country code are shown unpadded.
                        lblFrame3VirIntBeneficiairesCodeBenef.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_CODE") IsNot System.DBNull.Value, DR.Item("BENEF_CODE"), ""), False, " ", 35)
                        lblFrame3VirIntBeneficiairesNom.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_RS") IsNot System.DBNull.Value, DR.Item("BENEF_RS"), ""), False, " ", 35)
                        lblFrame3VirIntBeneficiairesAdresse.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_AD1") IsNot System.DBNull.Value, DR.Item("BENEF_AD1"), ""), False, " ", 35)
                        lblFrame3VirIntBeneficiairesComplement.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_AD2") IsNot System.DBNull.Value, DR.Item("BENEF_AD2"), ""), False, " ", 35)
                        lblFrame3VirIntBeneficiairesCpVille.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_AD3") IsNot System.DBNull.Value, DR.Item("BENEF_AD3"), ""), False, " ", 35)
                        lblFrame3VirIntBeneficiairesTelephone.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_TEL") IsNot System.DBNull.Value, DR.Item("BENEF_TEL"), ""), False, " ", 20)
                        lblFrame3VirIntBeneficiairesEMail.Text = (IIf(DR.Item("BENEF_MAIL") IsNot System.DBNull.Value, DR.Item("BENEF_MAIL"), "")).ToString()
                        lblFrame3VirIntBeneficiairesidentifiantNational.Text = TurboDLL.General.ComblerString(IIf(DR.Item("BENEF_IDNAT") IsNot System.DBNull.Value, DR.Item("BENEF_IDNAT"), ""), False, " ", 17)
                        ' The country code is always read from the first result row, not from DR.
                        lblFrame3VirIntBeneficiairesCodePays.Text = (IIf(DT.Rows()(0).Item("BENEF_CODEPAYS") IsNot System.DBNull.Value, DT.Rows()(0).Item("BENEF_CODEPAYS"), "")).ToString()
                    End If
                    ' indice advances only when the row it points to has a DOB_CODE. So the header
                    ' block and this test follow that counter, not DR directly.
                    If DT.Rows(indice).Item("DOB_CODE") IsNot System.DBNull.Value Then
                        If indice >= 0 Then
                            Dim leDr As DataRow = DtvGrilleFrame3.Table.NewRow()
                            ' The formatted IBAN needs three non-empty values: IBAN, type and
                            ' beneficiary country. If any one is missing or empty, the cell stays
                            ' blank. DirectCast requires these columns to hold strings.
                            If DT.Rows(indice).Item("DOB_IBAN") IsNot System.DBNull.Value AndAlso DirectCast(DT.Rows(indice).Item("DOB_IBAN"), String) <> "" _
                          AndAlso DT.Rows(indice).Item("DOB_TYPE") IsNot System.DBNull.Value AndAlso DirectCast(DT.Rows(indice).Item("DOB_TYPE"), String) <> "" _
                          AndAlso DT.Rows(indice).Item("BENEF_CODEPAYS") IsNot System.DBNull.Value AndAlso DirectCast(DT.Rows(indice).Item("BENEF_CODEPAYS"), String) <> "" Then
                                pseIBANBIC = General.GeneralFormaterIbanBban(DT.Rows(indice).Item("DOB_IBAN"), DT.Rows(indice).Item("DOB_TYPE"), DT.Rows(indice).Item("BENEF_CODEPAYS"))
                            Else
                                pseIBANBIC = ""
                            End If
                            leDr.Item("DOB_AGENCE") = (IIf(DT.Rows(indice).Item("DOB_AGENCE") IsNot System.DBNull.Value, DT.Rows(indice).Item("DOB_AGENCE"), "")).ToString()
                            leDr.Item("IBAN") = (IIf(pseIBANBIC IsNot System.DBNull.Value, pseIBANBIC, "")).ToString()
                            leDr.Item("BQE_NOM") = (IIf(DT.Rows(indice).Item("BQE_NOM") IsNot System.DBNull.Value, DT.Rows(indice).Item("BQE_NOM"), "")).ToString()
                            ' An account whose ID_BANQUE has no match in Banque shows an empty
                            ' country code.
                            leDr.Item("BQE_CODEPAYS") = (IIf(DT.Rows(indice).Item("BQE_CODEPAYS") IsNot System.DBNull.Value, DT.Rows(indice).Item("BQE_CODEPAYS"), "")).ToString()
                            leDr.Item("BQE_BIC") = (IIf(DT.Rows(indice).Item("BQE_BIC") IsNot System.DBNull.Value, DT.Rows(indice).Item("BQE_BIC"), "")).ToString()
                            If DR.Item("DOB_CODE") IsNot System.DBNull.Value Then
                                ' DOB_CODE must be a boxed Integer, or DirectCast throws. The
                                ' groups come back sorted by BENEF_REPERE.
                                StrSql = "SELECT * FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.DOB_CODE=" & DirectCast(DR.Item("DOB_CODE"), Integer) & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
                                DT2 = TurboDLL.BaseDeDonnees.RecupererDonneesBase(StrSql, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD, True)
                                ' An account with no group still gets a grid row, showing the
                                ' translated notice instead.
                                If DT2.Rows.Count = 0 Then
                                    leDr.Item("REPERE") = Traduire("Aucun groupe rattaché à ce compte.")
                                Else
                                    For Each DR2 As DataRow In DT2.Rows
                                        If j = 0 Then
                                            ' Only the first group line carries the four motifs.
                                            ' They are appended straight after the operation
                                            ' reference, with no separator before MOTIF1. A null
                                            ' BENEF_AUTO counts as False, so no AUTO tag is shown.
                                            leDr.Item("REPERE") = (IIf(DR2.Item("BENEF_REPERE") IsNot System.DBNull.Value, DR2.Item("BENEF_REPERE"), "")).ToString() & Space(10) & (IIf(DirectCast(IIf(DR2.Item("BENEF_AUTO") IsNot System.DBNull.Value, DR2.Item("BENEF_AUTO"), False), Boolean), "AUTO", "")).ToString() & Space(10) & (IIf(DR2.Item("BENEF_MONTANT") IsNot System.DBNull.Value, DR2.Item("BENEF_MONTANT"), "")).ToString() & " EUR" & Space(10) & (IIf(DR2.Item("BENEF_REF_OPE") IsNot System.DBNull.Value, DR2.Item("BENEF_REF_OPE"), "")).ToString()
                                            leDr.Item("REPERE") = leDr.Item("REPERE").ToString() & (IIf(DR2.Item("BENEF_MOTIF1") IsNot System.DBNull.Value, DR2.Item("BENEF_MOTIF1"), "")).ToString() & " " & (IIf(DR2.Item("BENEF_MOTIF2") IsNot System.DBNull.Value, DR2.Item("BENEF_MOTIF2"), "")).ToString() & " " & (IIf(DR2.Item("BENEF_MOTIF3") IsNot System.DBNull.Value, DR2.Item("BENEF_MOTIF3"), "")).ToString() & " " & (IIf(DR2.Item("BENEF_MOTIF4") IsNot System.DBNull.Value, DR2.Item("BENEF_MOTIF4"), "")).ToString()
                                        Else
                                            ' Later groups show only the reference, AUTO flag,
                                            ' amount and operation reference, each separated by 10
                                            ' spaces.
                                            leDr.Item("REPERE") = leDr.Item("REPERE").ToString() & (IIf(DR2.Item("BENEF_REPERE") IsNot System.DBNull.Value, DR2.Item("BENEF_REPERE"), "")).ToString() & Space(10) & (IIf(DirectCast(IIf(DR2.Item("BENEF_AUTO") IsNot System.DBNull.Value, DR2.Item("BENEF_AUTO"), False), Boolean), "AUTO", "")).ToString() & Space(10) & (IIf(DR2.Item("BENEF_MONTANT") IsNot System.DBNull.Value, DR2.Item("BENEF_MONTANT"), "")).ToString() & " EUR" & Space(10) & (IIf(DR2.Item("BENEF_REF_OPE") IsNot System.DBNull.Value, DR2.Item("BENEF_REF_OPE"), "")).ToString()
                                        End If
                                        ' A line break goes between groups but not after the last
                                        ' one. For example, three groups give two vbCrLf.
                                        If j <> DT2.Rows.Count - 1 Then
                                            leDr.Item("REPERE") = leDr.Item("REPERE").ToString() & vbCrLf
                                        End If
                                        j = j + 1
                                    Next
                                End If
                                ' The row is added only here, after its REPERE text is built. So
                                ' an account row never reaches the grid without that text.
                                DtvGrilleFrame3.Table.Rows.Add(leDr)
                            End If
                        End If
                        indice = indice + 1
                        ' j is reset so the next account starts its first group line again, the
                        ' one that includes the motifs.
                        j = 0
                    End If
                Next
            End If
            ' Ends the bulk load started before the loop, so the grid sees the refilled table.
            DtvGrilleFrame3.Table.EndLoadData()
        End If
    End Sub

End Module
