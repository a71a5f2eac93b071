' Fills the MT101 beneficiary detail tab for the beneficiary whose ID is in
' gintIdElementSelectionne. One joined query returns the beneficiary with each of its
' domiciliations and their bank. The first row fills the identity labels, and each domiciliation
' becomes a row of the grid table DataTableFrame3VIREUR_BENFICIAIRES held in gfrmFormDonnees. For
' each domiciliation a second query reads its repères, which are flattened into a multi-line
' REPERE text. The grid table is cleared and reloaded on every call, so the grid shows only the
' current selection.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.Formateur
Imports TurboDLL.General
Imports TurboDLL
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Module Details

#Region "Déclaration des variables"

#Region "MT101"

#Region "onglet Frame3"

#End Region

#End Region

#End Region

#Region "Module de paiement"

#Region "MT101"

#Region "Onglet Frame 3"

    '---------------------------------------------------
    'Mise à jour de l'onglet détail bénéficiaires
    '---------------------------------------------------
    Public Sub MAJDetailMT101_BENEFICIAIRES()

        Dim ldtDonneesBenef As New DataTable
        ' Reused for the repère query of each domiciliation in turn, replaced by each new result.
        Dim ldtRepere As New DataTable
        Dim lstrSql As String

        ' The filter is on a single ID_BENEF, so rows differ only by domiciliation. Through the
        ' LEFT JOINs, a beneficiary with no domiciliation still yields one row whose DOB_CODE and
        ' bank columns are null, and a domiciliation without a bank keeps null BQE_ columns. The
        ' ID is an Integer, so CStr gives plain digits for the literal.
        lstrSql = "SELECT * FROM Beneficiaire LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN Banque ON " _
                & "DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE) ON Beneficiaire.ID_BENEF=" _
                & "DOMICILIATION_Beneficiaire.ID_BENEF WHERE BENEFICIAIRE.ID_BENEF=" _
                & CStr(gintIdElementSelectionne) _
                & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
        ' Reads the rows from the MT101 module's database; this table's row count decides
        ' everything below.
        ldtDonneesBenef = RecupererDonneesBase(lstrSql, _
                                         ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)



        'Infos du bénéficaire
        lciFrame3MT101BeneficiairesCpVille.Text = " "
        ' Only these two layout captions are blanked. When the query returns no rows, the labels
        ' and grid are emptied before the method exits.
        lciFrame3MT101BeneficiairesComplement.Text = " "


        ' Returning here happens before BeginLoadData, so no load mode is left open on the grid
        ' table.
        If ldtDonneesBenef.Rows.Count = 0 Then
            lblFrame3MT101BeneficiairesCodeBenef.Text = ""
            lblFrame3MT101BeneficiairesNom.Text = ""
            lblFrame3MT101BeneficiairesAdresse.Text = ""
            lblFrame3MT101BeneficiairesComplement.Text = ""
            lblFrame3MT101BeneficiairesCpVille.Text = ""
            lblFrame3MT101BeneficiairesTelephone.Text = ""
            lblFrame3MT101BeneficiairesEMail.Text = ""
            lblFrame3MT101BeneficiairesidentifiantNational.Text = ""
            lblFrame3MT101BeneficiairesCodePays.Text = ""
            gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIREUR_BENFICIAIRES").Clear()
            Exit Sub
        End If

        Dim intI As Integer
        Dim intJ As Integer
        Dim ldrLigneNouvelle As DataRow
        Dim strIBAN As String = Nothing
        Dim dvwgridview As DataView

        ' The first row is recognised by intI still being 0.
        intI = 0
        intJ = 0

        ' The view wraps the shared grid table itself, so rows added through dvwgridview.Table
        ' land in the dataset and show in the grid bound on the next line.
        dvwgridview = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIREUR_BENFICIAIRES"))
        gcFrame3MT101Beneficiaires.DataSource = dvwgridview
        ' BeginLoadData turns off notifications, index upkeep and constraint checks until
        ' EndLoadData after the loop; Clear then drops the previous beneficiary's rows.
        dvwgridview.Table.BeginLoadData()
        dvwgridview.Table.Clear()
        If Not ldtDonneesBenef Is Nothing Then
            For Each clgnLigneLue As DataRow In ldtDonneesBenef.Rows

                ' Every joined row repeats the same beneficiary columns, so the labels are filled
                ' once. Each value has DBNull turned into an empty string and goes through
                ' ComblerString with a width of 35, or 20 for the telephone and 17 for the
                ' national identifier. The e-mail and country code are shown as read.
                If intI = 0 Then
                    lblFrame3MT101BeneficiairesCodeBenef.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_CODE") Is DBNull.Value, clgnLigneLue.Item("BENEF_CODE"), "")), False, " ", 35)
                    lblFrame3MT101BeneficiairesNom.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_RS") Is DBNull.Value, clgnLigneLue.Item("BENEF_RS"), "")), False, " ", 35)
                    lblFrame3MT101BeneficiairesAdresse.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_AD1") Is DBNull.Value, clgnLigneLue.Item("BENEF_AD1"), "")), False, " ", 35)
                    lblFrame3MT101BeneficiairesComplement.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_AD2") Is DBNull.Value, clgnLigneLue.Item("BENEF_AD2"), "")), False, " ", 35)
                    lblFrame3MT101BeneficiairesCpVille.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_AD3") Is DBNull.Value, clgnLigneLue.Item("BENEF_AD3"), "")), False, " ", 35)
                    lblFrame3MT101BeneficiairesTelephone.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_TEL") Is DBNull.Value, clgnLigneLue.Item("BENEF_TEL"), "")), False, " ", 20)
                    lblFrame3MT101BeneficiairesEMail.Text = IIf(Not clgnLigneLue.Item("BENEF_MAIL") Is DBNull.Value, clgnLigneLue.Item("BENEF_MAIL"), "").ToString()
                    lblFrame3MT101BeneficiairesidentifiantNational.Text = TurboDLL.General.ComblerString(CStr(IIf(Not clgnLigneLue.Item("BENEF_IDNAT") Is DBNull.Value, clgnLigneLue.Item("BENEF_IDNAT"), "")), False, " ", 17)
                    lblFrame3MT101BeneficiairesCodePays.Text = IIf(Not ldtDonneesBenef.Rows(0).Item("BENEF_CODEPAYS") Is DBNull.Value, ldtDonneesBenef.Rows(0).Item("BENEF_CODEPAYS"), "").ToString()
                End If

                ' Domiciliation columns are read from Rows(intI), and intI advances only after a
                ' row whose DOB_CODE is not null. When that row's DOB_CODE is null, nothing is
                ' added to the grid and intI stays where it is.
                If Not ldtDonneesBenef.Rows(intI).Item("DOB_CODE") Is DBNull.Value Then
                    'Format IBAN
                    If intI >= 0 Then

                        ldrLigneNouvelle = dvwgridview.Table.NewRow()

                        'IBAN
                        If Not ldtDonneesBenef.Rows(intI).Item("DOB_IBAN") Is DBNull.Value _
                           AndAlso DirectCast(ldtDonneesBenef.Rows(intI).Item("DOB_IBAN"), String) <> "" _
                           AndAlso Not ldtDonneesBenef.Rows(intI).Item("DOB_TYPE") Is System.DBNull.Value _
                           AndAlso DirectCast(ldtDonneesBenef.Rows(intI).Item("DOB_TYPE"), String) <> "" _
                           AndAlso Not ldtDonneesBenef.Rows(intI).Item("BENEF_CODEPAYS") Is System.DBNull.Value _
                           AndAlso DirectCast(ldtDonneesBenef.Rows(intI).Item("BENEF_CODEPAYS"), String) <> "" Then

                            ' The IBAN is formatted only when DOB_IBAN, DOB_TYPE and
                            ' BENEF_CODEPAYS are all non-null and non-empty. DOB_TYPE is stored as
                            ' text and converted with CInt for GeneralFormaterIbanBban, which also
                            ' receives the beneficiary's country code.
                            strIBAN = GeneralFormaterIbanBban(CStr(ldtDonneesBenef.Rows(intI).Item("DOB_IBAN")), _
                                                          CInt(ldtDonneesBenef.Rows(intI).Item("DOB_TYPE")), _
                                                          CStr(ldtDonneesBenef.Rows(intI).Item("BENEF_CODEPAYS")))
                        Else
                            ' Any missing part leaves the IBAN cell empty rather than partly
                            ' formatted.
                            strIBAN = ""
                        End If

                        ' Grid columns come from the same row with DBNull turned into an empty
                        ' string; the bank columns are empty when the domiciliation has no bank.
                        ldrLigneNouvelle("DOB_AGENCE") = IIf(Not ldtDonneesBenef.Rows(intI).Item("DOB_AGENCE") Is DBNull.Value, ldtDonneesBenef.Rows(intI).Item("DOB_AGENCE"), "").ToString()
                        ' strIBAN is a String here, so the DBNull test passes it through
                        ' unchanged.
                        ldrLigneNouvelle("IBAN") = IIf(Not strIBAN Is DBNull.Value, strIBAN, "").ToString()
                        ldrLigneNouvelle("BQE_NOM") = IIf(Not ldtDonneesBenef.Rows(intI).Item("BQE_NOM") Is DBNull.Value, ldtDonneesBenef.Rows(intI).Item("BQE_NOM"), "").ToString()
                        ldrLigneNouvelle("BQE_CODEPAYS") = IIf(Not ldtDonneesBenef.Rows(intI).Item("BQE_CODEPAYS") Is DBNull.Value, ldtDonneesBenef.Rows(intI).Item("BQE_CODEPAYS"), "").ToString()
                        ldrLigneNouvelle("BQE_BIC") = IIf(Not ldtDonneesBenef.Rows(intI).Item("BQE_BIC") Is DBNull.Value, ldtDonneesBenef.Rows(intI).Item("BQE_BIC"), "").ToString()

                        ' Les repères du bénéficiaire
                        If Not clgnLigneLue.Item("DOB_CODE") Is DBNull.Value Then
                            ' Uses the DOB_CODE of the row being read, ordered by BENEF_REPERE so
                            ' the REPERE text lists repères in that order.
                            lstrSql = "SELECT * FROM REPERE_BENEFICIAIRE WHERE REPERE_BENEFICIAIRE.DOB_CODE=" _
                                      & CStr(DirectCast(clgnLigneLue.Item("DOB_CODE"), Integer)) & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
                            ldtRepere = RecupererDonneesBase(lstrSql, ListeModule.ModuleMT101.BDD, True, Nothing, -1, Nothing, Nothing)

                            If ldtRepere.Rows.Count = 0 Then
                                ' A domiciliation without repères still gets a grid row, with this
                                ' translated message in place of the list.
                                ldrLigneNouvelle("REPERE") = Traduire("Aucun groupe rattaché à ce compte.")
                            Else
                                ' All repères of one domiciliation go into the single REPERE cell
                                ' of its grid row, not into separate rows.
                                For Each ldrAtraiter As DataRow In ldtRepere.Rows
                                    If intJ = 0 Then
                                        ' Each repère reads: code, ten spaces, AUTO when
                                        ' BENEF_AUTO is true (a null counts as false), ten spaces,
                                        ' amount, " EUR", ten spaces, operation reference. For
                                        ' example, R1, auto, 150 and REF9 give "R1" + 10 spaces +
                                        ' "AUTO" + 10 spaces + "150 EUR" + 10 spaces + "REF9".
                                        ' Without AUTO, the gap after the code becomes 20 spaces.
                                        ldrLigneNouvelle("REPERE") = IIf(Not ldrAtraiter.Item("BENEF_REPERE") Is DBNull.Value, ldrAtraiter.Item("BENEF_REPERE"), "").ToString() +
                                                               Space(10) +
                                                               IIf(DirectCast(IIf(Not ldrAtraiter.Item("BENEF_AUTO") Is DBNull.Value, ldrAtraiter.Item("BENEF_AUTO"), False), Boolean), "AUTO", "").ToString() +
                                                               Space(10) +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MONTANT") Is DBNull.Value, ldrAtraiter.Item("BENEF_MONTANT"), "").ToString() +
                                                               " EUR" + Space(10) +
                                                               IIf(Not ldrAtraiter.Item("BENEF_REF_OPE") Is DBNull.Value, ldrAtraiter.Item("BENEF_REF_OPE"), "").ToString()
                                        ' Only the first repère gets the four motif fields, joined
                                        ' by single spaces and appended directly after the
                                        ' operation reference with no separator.
                                        ldrLigneNouvelle("REPERE") = ldrLigneNouvelle("REPERE").ToString() +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MOTIF1") Is DBNull.Value, ldrAtraiter.Item("BENEF_MOTIF1"), "").ToString() +
                                                               " " +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MOTIF2") Is DBNull.Value, ldrAtraiter.Item("BENEF_MOTIF2"), "").ToString() +
                                                               " " +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MOTIF3") Is DBNull.Value, ldrAtraiter.Item("BENEF_MOTIF3"), "").ToString() +
                                                               " " +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MOTIF4") Is DBNull.Value, ldrAtraiter.Item("BENEF_MOTIF4"), "").ToString()
                                    Else
                                        ' Later repères are appended with the same layout but
                                        ' without motifs.
                                        ldrLigneNouvelle("REPERE") = ldrLigneNouvelle("REPERE").ToString() + IIf(Not ldrAtraiter.Item("BENEF_REPERE") Is DBNull.Value, ldrAtraiter.Item("BENEF_REPERE"), "").ToString() +
                                                               Space(10) +
                                                               IIf(DirectCast(IIf(Not ldrAtraiter.Item("BENEF_AUTO") Is DBNull.Value, ldrAtraiter.Item("BENEF_AUTO"), False), Boolean), "AUTO", "").ToString() +
                                                               Space(10) +
                                                               IIf(Not ldrAtraiter.Item("BENEF_MONTANT") Is DBNull.Value, ldrAtraiter.Item("BENEF_MONTANT"), "").ToString() +
                                                               " EUR" + Space(10) +
                                                               IIf(Not ldrAtraiter.Item("BENEF_REF_OPE") Is DBNull.Value, ldrAtraiter.Item("BENEF_REF_OPE"), "").ToString()
                                    End If
                                    ' A line break follows every repère except the last, so two
                                    ' repères give two lines and no trailing break.
                                    If intJ <> ldtRepere.Rows.Count - 1 Then
                                        ldrLigneNouvelle("REPERE") = ldrLigneNouvelle("REPERE").ToString() + vbCrLf
                                    End If
                                    intJ = intJ + 1
                                Next
                            End If
                            ' The row is added once, after its REPERE text is complete.
                            dvwgridview.Table.Rows.Add(ldrLigneNouvelle)
                        End If
                    End If

                    ' intI moves on to the next domiciliation, and intJ must restart at 0 so that
                    ' the next domiciliation's first repère gets the motifs and the line-break
                    ' test counts from its start.
                    intI = intI + 1
                    intJ = 0
                End If


            Next
        End If

        ' Ends the load mode opened before the loop, restoring notifications and constraint checks
        ' so the bound grid refreshes with the new rows.
        dvwgridview.Table.EndLoadData()

    End Sub

#End Region

#End Region

#End Region

End Module
