' Fills the euro-transfer beneficiary detail panel for the beneficiary whose id is in
' gintIdElementSelectionne. It queries that beneficiary's bank domiciliations of type '1' whose
' bank has a non-empty BIC and whose bank and beneficiary countries are both in
' gstrListePaysEuropeens. It copies the first row's identity fields into labels and adds one grid
' row per domiciliation to the table behind a DataView bound to gcFrame3VirEuroBeneficiaires. For
' each domiciliation, a second query on REPERE_BENEFICIAIRE builds a multi-line text of its EUR
' groups. The grid table is cleared and refilled between BeginLoadData and EndLoadData.
Option Strict Off
Option Explicit On

Imports TurboDLL
Imports SuiteEntreprise.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees

Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Module Details

#Region "Vir Euro"
    Public Sub MAJDetailVIREUR_BENEFICIAIRES()

        Dim strSQL As String
        Dim donnees As New DataTable
        Dim donneesRepere As New DataTable

        Dim Line As DataRow, LigneGrille As DataRow, LineRepere As DataRow
        Dim IBAN As String

        ' The id and the country list are concatenated into the SQL text, so
        ' gstrListePaysEuropeens must already be text that is valid inside IN (...). A beneficiary
        ' or bank whose country code is NULL never matches the IN test.
        strSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, BANQUE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF AND BENEFICIAIRE.ID_BENEF=" & _
        gintIdElementSelectionne.ToString & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE='1' AND BANQUE.BQE_BIC<>'' AND " & _
        "NOT BANQUE.BQE_BIC IS NULL AND BANQUE.BQE_CODEPAYS IN (" & gstrListePaysEuropeens & ") AND BENEFICIAIRE.BENEF_CODEPAYS IN (" & gstrListePaysEuropeens & ") ORDER BY BENEFICIAIRE.BENEF_CODE;"

        donnees = RecupererDonneesBase(strSQL, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        ' When no row comes back, only these two captions are blanked; the labels and the grid
        ' below keep whatever they showed before.
        lciFrame3VirEuroBeneficiairesCpVille.Text = " "
        lciFrame3VirEuroBeneficiairesComplement.Text = " "
        If donnees.Rows.Count <> 0 Then
            ' curLig advances in step with the For Each, so donnees.Rows(curLig) is the same row
            ' as Line. curRepere counts group rows within one domiciliation and is reset after
            ' each one.
            Dim curLig As Integer = 0, curRepere As Integer = 0
            IBAN = ""

            Dim viewBenef As DataView
            ' The view wraps a table held in gfrmFormDonnees.DataSetGrilleFrame3, so the Clear
            ' below drops the rows of the previous selection. BeginLoadData suspends
            ' notifications, index maintenance and constraints until EndLoadData.
            viewBenef = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIREUR_BENFICIAIRES"))
            gcFrame3VirEuroBeneficiaires.DataSource = viewBenef
            viewBenef.Table.BeginLoadData()
            viewBenef.Table.Clear()
            lblFrame3VirEuroBeneficiairesCodeBenef.Text = " "
            lblFrame3VirEuroBeneficiairesNom.Text = " "
            lblFrame3VirEuroBeneficiairesAdresse.Text = " "
            lblFrame3VirEuroBeneficiairesComplement.Text = " "
            lblFrame3VirEuroBeneficiairesCpVille.Text = " "
            lblFrame3VirEuroBeneficiairesTelephone.Text = " "
            lblFrame3VirEuroBeneficiairesEMail.Text = " "
            lblFrame3VirEuroBeneficiairesidentifiantNational.Text = " "
            lblFrame3VirEuroBeneficiairesCodePays.Text = " "

            If Not donnees Is Nothing Then
                For Each Line In donnees.Rows
                    ' Only the first row fills the header labels, since every row of the join
                    ' carries the same beneficiary. Each value goes through ComblerString with a
                    ' width (35, 32, 20 or 17), while the e-mail and the country code are shown as
                    ' read.
                    If curLig = 0 Then

                        lblFrame3VirEuroBeneficiairesCodeBenef.Text = ComblerString(IIf(Not Line.Item("BENEF_CODE") Is System.DBNull.Value, Line.Item("BENEF_CODE"), ""), False, " ", 35)
                        lblFrame3VirEuroBeneficiairesNom.Text = ComblerString(IIf(Not Line.Item("BENEF_RS") Is System.DBNull.Value, Line.Item("BENEF_RS"), ""), False, " ", 35)
                        lblFrame3VirEuroBeneficiairesAdresse.Text = ComblerString(IIf(Not Line.Item("BENEF_AD1") Is System.DBNull.Value, Line.Item("BENEF_AD1"), ""), False, " ", 35)
                        lblFrame3VirEuroBeneficiairesComplement.Text = ComblerString(IIf(Not Line.Item("BENEF_AD2") Is System.DBNull.Value, Line.Item("BENEF_AD2"), ""), False, " ", 35)
                        lblFrame3VirEuroBeneficiairesCpVille.Text = ComblerString(IIf(Not Line.Item("BENEF_AD3") Is System.DBNull.Value, Line.Item("BENEF_AD3"), ""), False, " ", 32)
                        lblFrame3VirEuroBeneficiairesTelephone.Text = ComblerString(IIf(Not Line.Item("BENEF_TEL") Is System.DBNull.Value, Line.Item("BENEF_TEL"), ""), False, " ", 20)
                        lblFrame3VirEuroBeneficiairesEMail.Text = IIf(Not Line.Item("BENEF_MAIL") Is System.DBNull.Value, Line.Item("BENEF_MAIL"), "").ToString
                        lblFrame3VirEuroBeneficiairesidentifiantNational.Text = ComblerString(IIf(Not Line.Item("BENEF_IDNAT") Is System.DBNull.Value, Line.Item("BENEF_IDNAT"), ""), False, " ", 17)
                        ' This reads donnees.Rows(0) rather than Line; both are the same row here
                        ' because curLig is 0.
                        lblFrame3VirEuroBeneficiairesCodePays.Text = IIf(Not donnees.Rows(0).Item("BENEF_CODEPAYS") Is System.DBNull.Value, donnees.Rows(0).Item("BENEF_CODEPAYS"), "").ToString
                    End If

                    ' curLig starts at 0 and only grows, so this test holds for every row.
                    If curLig >= 0 Then

                        'Ligne 2
                        LigneGrille = viewBenef.Table.NewRow

                        If Not donnees.Rows(curLig).Item("DOB_IBAN") Is System.DBNull.Value Then
                            IBAN = GeneralFormaterIbanBban(CType(donnees.Rows(curLig).Item("DOB_IBAN"), String), 1, "FR")
                        Else
                            IBAN = ""
                        End If

                        LigneGrille("DOB_AGENCE") = IIf(Not donnees.Rows(curLig).Item("DOB_AGENCE") Is System.DBNull.Value, donnees.Rows(curLig).Item("DOB_AGENCE"), "").ToString
                        ' IBAN is a String and is never DBNull, so this always stores IBAN itself.
                        LigneGrille("IBAN") = IIf(Not IBAN Is System.DBNull.Value, IBAN, "").ToString
                        LigneGrille("BQE_NOM") = IIf(Not donnees.Rows(curLig).Item("BQE_NOM") Is System.DBNull.Value, donnees.Rows(curLig).Item("BQE_NOM"), "").ToString
                        ' There is no null check here; the IN filter in the first query already
                        ' excludes NULL country codes.
                        LigneGrille("BQE_CODEPAYS") = DirectCast(donnees.Rows(curLig).Item("BQE_CODEPAYS"), String)
                        LigneGrille("BQE_BIC") = IIf(Not donnees.Rows(curLig).Item("BQE_BIC") Is System.DBNull.Value, donnees.Rows(curLig).Item("BQE_BIC"), "").ToString

                        ' DOB_CODE is cast with DirectCast to Integer, so a DBNull or non-integer
                        ' value would throw InvalidCastException. Only groups in EUR are read.
                        strSQL =
                        "SELECT * FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.DOB_CODE=" & CStr(DirectCast(Line("DOB_CODE"), Integer)) & " AND BENEF_DEVISE='EUR' ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

                        donneesRepere = RecupererDonneesBase(strSQL, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

                        ' A domiciliation with no EUR group still gets a grid row, carrying the
                        ' translated message instead.
                        If donneesRepere.Rows.Count = 0 Then
                            LigneGrille("REPERE") = Traduire("Aucun groupe rattaché à ce compte.")
                        Else
                            For Each LineRepere In donneesRepere.Rows
                                ' The first group contributes repere, AUTO flag, amount, reference
                                ' and then the four motifs; later groups omit the motifs. For
                                ' example, repere "A", BENEF_AUTO true, amount 150 and reference
                                ' "X" give "A", 10 spaces, "AUTO", 10 spaces, "150 EUR", 10
                                ' spaces, "X". The first motif then follows "X" with no separator.
                                If curRepere = 0 Then
                                    ' A NULL BENEF_AUTO counts as False and yields an empty
                                    ' string, so both 10-space gaps remain.
                                    LigneGrille("REPERE") = IIf(Not LineRepere.Item("BENEF_REPERE") _
                                        Is System.DBNull.Value, LineRepere.Item("BENEF_REPERE"), "").ToString & Space(10) & _
                                        IIf(CBool(IIf(Not LineRepere.Item("BENEF_AUTO") Is System.DBNull.Value, LineRepere.Item("BENEF_AUTO"), False)), "AUTO", "").ToString & Space(10) & _
                                        IIf(Not LineRepere.Item("BENEF_MONTANT") Is System.DBNull.Value, LineRepere.Item("BENEF_MONTANT"), "").ToString & _
                                        " EUR" & Space(10) & IIf(Not LineRepere.Item("BENEF_REF_OPE") Is _
                                        System.DBNull.Value, LineRepere.Item("BENEF_REF_OPE"), "").ToString
                                    LigneGrille("REPERE") = LigneGrille("REPERE").ToString & _
                                        IIf(Not LineRepere.Item("BENEF_MOTIF1") Is System.DBNull.Value, LineRepere.Item("BENEF_MOTIF1"), "").ToString & _
                                        " " & IIf(Not LineRepere.Item("BENEF_MOTIF2") Is System.DBNull.Value, LineRepere.Item("BENEF_MOTIF2"), "").ToString & _
                                        " " & IIf(Not LineRepere.Item("BENEF_MOTIF3") Is System.DBNull.Value, LineRepere.Item("BENEF_MOTIF3"), "").ToString & _
                                        " " & IIf(Not LineRepere.Item("BENEF_MOTIF4") Is System.DBNull.Value, LineRepere.Item("BENEF_MOTIF4"), "").ToString
                                Else
                                    LigneGrille("REPERE") = LigneGrille("REPERE").ToString & IIf(Not LineRepere.Item("BENEF_REPERE") _
                                        Is System.DBNull.Value, LineRepere.Item("BENEF_REPERE"), "").ToString & Space(10) & _
                                        IIf(CBool(IIf(Not LineRepere.Item("BENEF_AUTO") Is System.DBNull.Value, LineRepere.Item("BENEF_AUTO"), False)), "AUTO", "").ToString & Space(10) & _
                                        IIf(Not LineRepere.Item("BENEF_MONTANT") Is System.DBNull.Value, LineRepere.Item("BENEF_MONTANT"), "").ToString & _
                                        " EUR" & Space(10) & IIf(Not LineRepere.Item("BENEF_REF_OPE") Is _
                                        System.DBNull.Value, LineRepere.Item("BENEF_REF_OPE"), "").ToString
                                End If
                                ' A CR/LF goes between groups but not after the last one. With 3
                                ' groups, it is added when curRepere is 0 and 1 but not when it is
                                ' 2.
                                If curRepere <> donneesRepere.Rows.Count - 1 Then LigneGrille("REPERE") = LigneGrille("REPERE").ToString & (vbCr & vbLf)

                                curRepere += 1
                            Next
                        End If
                        ' The row joins the grid's table; the grid is refreshed once EndLoadData
                        ' runs.
                        viewBenef.Table.Rows.Add(LigneGrille)
                    End If
                    curLig += 1
                    ' The reset happens after each domiciliation, so the next one's first group
                    ' takes the branch that includes the motifs.
                    curRepere = 0
                Next

            End If
            ' EndLoadData is paired with BeginLoadData inside the same If, so both run only when
            ' the first query returned rows.
            viewBenef.Table.EndLoadData()
        End If

    End Sub

#End Region

End Module
