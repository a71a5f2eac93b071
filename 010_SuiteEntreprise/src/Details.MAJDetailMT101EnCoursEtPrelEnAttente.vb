' Fills the detail panels for three screens: an MT101 transfer in progress, the history of an
' MT101 remittance, and a pending direct debit. The in-progress and pending-debit routines build
' SQL around the shared selection id gintIdElementSelectionne, read the first returned row and
' copy each column into a label, with DB nulls shown as empty text. The transfer routine also runs
' more lookups: a currency rate used to show a euro equivalent, and economic, fee and payment-mode
' codes turned into their labels. The history routine instead reads the selected grid row,
' refreshes the grid and shows its row count. The transfer and debit routines need the selection
' id set before they are called, and the history routine needs a selected grid row.
Imports TurboDLL
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms

Partial Module Details

#Region "Détail MT101 - Fille EN_COURS"
#End Region
#Region "Frame3PrelEnAttente"
#End Region
#Region "Frame3MT101EnCours"
#End Region
#Region "Frame3MT101Historique"
#End Region

#Region "Onglet Détail de la remise des Virements (MT101)"

#Region "Détail EN_COURS"
    ''' <summary>
    ''' Description : Mise à jour du détail sur l'onglet détail de la remise des Virements EN COURS
    ''' </summary>
    Public Sub MAJDetailMT101_EN_COURS()
        ' Reused in turn for the economic code, fee code and payment-mode lookups, so each query
        ' replaces the previous result.
        Dim existeCodeEco As New DataTable
        Dim existeDevise As New DataTable

        Dim dtsDonnees As New DataTable
        ' Stays 0 when the currency is not found, and a rate of 0 later prevents the euro
        ' equivalent from being shown.
        Dim TauxDev As Double = 0
        ' Only transfers whose VIR_MODULE equals this value are read by the query below.
        Dim intModule As Integer = 2



        Dim strSQL As String

        ' The join on ID_BENEF brings the beneficiary columns, such as BENEF_MAIL, into the same
        ' row, and the beneficiary code is later read under the qualified name
        ' VIREMENT.BENEF_CODE.
        strSQL = "SELECT * " & _
        "FROM VIREMENT, BENEFICIAIRE WHERE Virement.VIR_NUM=" & gintIdElementSelectionne.ToString & " AND" & _
        " VIREMENT.ID_BENEF=BENEFICIAIRE.ID_BENEF AND " & _
        " VIR_MODULE=" & intModule & " ORDER BY Virement.BENEF_CODE;"

        ' Everything below reads only Rows(0), so a selection id that matches several transfers
        ' still shows the first one by BENEF_CODE order.
        dtsDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleMT101.BDD)

        ' This runs before the Nothing check further down, so it needs a first row with a non-null
        ' VIR_DEVISE. Single quotes are doubled so the currency code stays inside the SQL literal.
        strSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(DirectCast(dtsDonnees.Rows(0)("VIR_DEVISE"), String), "'", "''") & "';"
        existeDevise = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE)

        ' The rate comes from the first matching currency row, and 0 is the fallback when there is
        ' none.
        If (Not existeDevise Is Nothing) AndAlso existeDevise.Rows.Count > 0 Then
            TauxDev = CDbl(existeDevise.Rows(0)("DEV_TAUX"))
        Else
            TauxDev = 0
        End If

        ' These layout captions are reset to a single space on every refresh, and this routine
        ' never sets them to anything else.
        lciFrame3MT101EncoursDetailVirementEquivalent.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101EncoursDetailBenefAdresseBanque3.Text = " "

        If Not dtsDonnees Is Nothing Then
            Dim montant As String
            Dim strIbanBban As String

            montant = Nothing
            strIbanBban = Nothing


            lblFrame3MT101EncoursDetailBenefCodeBenef.Text = IIf(dtsDonnees.Rows(0)("VIREMENT.BENEF_CODE") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIREMENT.BENEF_CODE"), "").ToString
            lblFrame3MT101EncoursDetailBenefNomBenef.Text = IIf(dtsDonnees.Rows(0)("VIR_RS") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_RS"), "").ToString
            lblFrame3MT101EncoursDetailBenefCompteBancaire.Text = IIf(dtsDonnees.Rows(0)("VIR_AGENCE") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_AGENCE"), "").ToString

            ' The IBAN/BBAN is formatted only when the account type, the IBAN and the beneficiary
            ' country code are all present and non-empty. Otherwise an empty string is shown.
            If (dtsDonnees.Rows(0)("VIR_TYPE") IsNot DBNull.Value AndAlso DirectCast(dtsDonnees.Rows(0)("VIR_TYPE"), String) <> "") AndAlso (((dtsDonnees.Rows(0)("VIR_IBAN") IsNot DBNull.Value AndAlso DirectCast(dtsDonnees.Rows(0)("VIR_IBAN"), String) <> "") AndAlso (dtsDonnees.Rows(0)("VIR_BENEF_CODEPAYS") IsNot DBNull.Value) AndAlso DirectCast(dtsDonnees.Rows(0)("VIR_BENEF_CODEPAYS"), String) <> "")) Then
                strIbanBban = GeneralFormaterIbanBban(dtsDonnees.Rows(0)("VIR_IBAN"), dtsDonnees.Rows(0)("VIR_TYPE"), dtsDonnees.Rows(0)("VIR_BENEF_CODEPAYS"))
            Else
                strIbanBban = ""
            End If

            ' strIbanBban is a String, never DBNull, so the label simply receives the formatted
            ' text or the empty string from the branch above.
            lblFrame3MT101EncoursDetailBenefIbanBban.Text = IIf(Not strIbanBban Is DBNull.Value, strIbanBban, "").ToString

            lblFrame3MT101EncoursDetailBenefAdresseBenef1.Text = IIf(dtsDonnees.Rows(0)("VIR_AD1") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_AD1"), "").ToString
            lblFrame3MT101EncoursDetailBenefAdresseBenef2.Text = IIf(dtsDonnees.Rows(0)("VIR_AD2") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_AD2"), "").ToString
            lblFrame3MT101EncoursDetailBenefAdresseBenef3.Text = IIf(dtsDonnees.Rows(0)("VIR_AD3") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_AD3"), "").ToString
            lblFrame3MT101EncoursDetailBenefTelephone.Text = IIf(dtsDonnees.Rows(0)("VIR_TEL") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_TEL"), "").ToString
            lblFrame3MT101EncoursDetailBenefIdentenfiantNational.Text = IIf(dtsDonnees.Rows(0)("VIR_IDNAT") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_IDNAT"), "").ToString
            lblFrame3MT101EncoursDetailBenefCodePaysBDF.Text = IIf(dtsDonnees.Rows(0)("VIR_BENEF_CODEPAYS") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BENEF_CODEPAYS"), "").ToString
            lblFrame3MT101EncoursDetailBenefEmail.Text = IIf(dtsDonnees.Rows(0)("BENEF_MAIL") IsNot DBNull.Value, dtsDonnees.Rows(0)("BENEF_MAIL"), "").ToString
            lblFrame3MT101EncoursDetailBenefNomBanque.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_NOM") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_NOM"), "").ToString
            lblFrame3MT101EncoursDetailBenefAdresseBanque1.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_AD1") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_AD1"), "").ToString
            lblFrame3MT101EncoursDetailBenefAdresseBanque2.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_AD2") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_AD2"), "").ToString
            lblFrame3MT101EncoursDetailBenefAdresseBanque3.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_AD3") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_AD3"), "").ToString
            lblFrame3MT101EncoursDetailBenefBIC.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_BIC") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_BIC"), "").ToString
            lblFrame3MT101EncoursDetailBenefCodePays.Text = IIf(dtsDonnees.Rows(0)("VIR_BQE_CODEPAYS") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_BQE_CODEPAYS"), "").ToString

            ' The decimal count comes from VIR_NBDECIMALE when it holds a number. Otherwise 2
            ' decimals are used.
            If (Not dtsDonnees.Rows(0)("VIR_NBDECIMALE") Is DBNull.Value AndAlso dtsDonnees.Rows(0)("VIR_NBDECIMALE") IsNot Nothing AndAlso IsNumeric(dtsDonnees.Rows(0)("VIR_NBDECIMALE"))) Then
                montant = TurboDLL.General.FormaterMontant(dtsDonnees.Rows(0)("VIR_MONTANT"), dtsDonnees.Rows(0)("VIR_NBDECIMALE"))
            Else
                montant = TurboDLL.General.FormaterMontant(dtsDonnees.Rows(0)("VIR_MONTANT"), 2)
            End If

            ' IIf evaluates both branches, so the amount-plus-currency text is built even when
            ' VIR_MONTANT is null, and the label then gets "" instead.
            lblFrame3MT101EncoursDetailVirementMontant.Text = IIf(dtsDonnees.Rows(0)("VIR_MONTANT") IsNot DBNull.Value, montant & " " & DirectCast(dtsDonnees.Rows(0)("VIR_DEVISE"), String), "").ToString
            ' A euro equivalent is written only for a non-EUR currency with a positive rate. In
            ' every other case this routine leaves that label's text as it was.
            If dtsDonnees.Rows(0)("VIR_DEVISE") IsNot DBNull.Value AndAlso DirectCast(dtsDonnees.Rows(0)("VIR_DEVISE"), String) <> "EUR" Then
                If TauxDev > 0 Then
                    ' The euro equivalent is the amount times DEV_TAUX, formatted to 2 decimals;
                    ' for example 1000 with a rate of 0.9 shows 900 EUR. VIR_MONTANT is
                    ' converted to Double only when it is not null.
                    lblFrame3MT101EncoursDetailVirementEquivalent.Text = If(dtsDonnees.Rows(0)("VIR_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CType(dtsDonnees.Rows(0)("VIR_MONTANT"), Double) * TauxDev, 2) & " " & "EUR", "").ToString
                End If
            End If
            ' A null execution date shows the translated "Non définie". Any other value keeps only
            ' the first ten characters of its text form, which drops whatever follows the date
            ' part.
            If dtsDonnees.Rows(0)("VIR_EXECUTION") Is DBNull.Value Then
                lblFrame3MT101EncoursDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3MT101EncoursDetailVirementExecutionPrev.Text = Left(dtsDonnees.Rows(0)("VIR_EXECUTION"), 10)
            End If
            lblFrame3MT101EncoursDetailVirementReference.Text = IIf(dtsDonnees.Rows(0)("VIR_REF_OPE") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_REF_OPE"), "").ToString
            lblFrame3MT101EncoursDetailVirementGroupe.Text = IIf(dtsDonnees.Rows(0)("VIR_REPERE") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_REPERE"), "").ToString
            lblFrame3MT101EncoursDetailVirementCodePays.Text = IIf(dtsDonnees.Rows(0)("VIR_CODEPAYS_BDF") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_CODEPAYS_BDF"), "").ToString

            ' DBNull.ToString gives an empty string, so a null VIR_ECO still runs the query, finds
            ' no match and falls to "Non renseigné".
            strSQL = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(dtsDonnees.Rows(0)("VIR_ECO").ToString, "'", "''") & "';"
            existeCodeEco = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)

            If (Not existeCodeEco Is Nothing) AndAlso existeCodeEco.Rows.Count > 0 Then
                lblFrame3MT101EncoursDetailVirementCodeEco.Text = IIf(existeCodeEco.Rows(0)("Libelle") IsNot DBNull.Value, existeCodeEco.Rows(0)("Libelle"), "").ToString
            Else
                lblFrame3MT101EncoursDetailVirementCodeEco.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            ' The fee label is written from a matching code. When there is no match it shows the
            ' translated text "Non renseigné".
            strSQL = "SELECT * FROM CODE_FRAIS WHERE Code='" & Replace(dtsDonnees.Rows(0)("VIR_FRAIS").ToString, "'", "''") & "';"
            existeCodeEco = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)
            If Not existeCodeEco Is Nothing AndAlso existeCodeEco.Rows.Count > 0 Then
                lblFrame3MT101EncoursDetailVirementFrais.Text = IIf(existeCodeEco.Rows(0)("Libelle") IsNot DBNull.Value, existeCodeEco.Rows(0)("Libelle"), "").ToString
            Else
                lblFrame3MT101EncoursDetailVirementFrais.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            ' The payment mode label follows the same rule: with no match it shows "Non renseigné".
            strSQL = "SELECT * FROM CODE_REGLEMENT WHERE Code='" & Replace(dtsDonnees.Rows(0)("VIR_MODE_REG").ToString, "'", "''") & "';"
            existeCodeEco = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO)
            If Not existeCodeEco Is Nothing AndAlso existeCodeEco.Rows.Count > 0 Then
                lblFrame3MT101EncoursDetailVirementModeReglement.Text = IIf(existeCodeEco.Rows(0)("Libelle") IsNot DBNull.Value, existeCodeEco.Rows(0)("Libelle"), "").ToString
            Else
                lblFrame3MT101EncoursDetailVirementModeReglement.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            ' The four reason parts are joined with no separator, and null parts add nothing.
            meFrame3MT101EncoursDetailVirementMotif.Text = IIf(dtsDonnees.Rows(0)("VIR_MOTIF1") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_MOTIF1"), "").ToString & _
            IIf(dtsDonnees.Rows(0)("VIR_MOTIF2") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_MOTIF2"), "").ToString & _
            IIf(dtsDonnees.Rows(0)("VIR_MOTIF3") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_MOTIF3"), "").ToString & _
            IIf(dtsDonnees.Rows(0)("VIR_MOTIF4") IsNot DBNull.Value, dtsDonnees.Rows(0)("VIR_MOTIF4"), "").ToString
        End If
    End Sub
#End Region

#Region "Détail HISTORIQUE"
    ''' <summary>
    ''' Shows the creation date of the selected remittance and the number of rows in the refreshed
    ''' grid.
    ''' </summary>
    Public Sub MAJDetailMT101_HISTORIQUE()
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView
        Dim Ligne As DataRow

        View = DatagridRecupererView()
        ' Ligne is taken before the grid refresh, so the creation date comes from the row selected
        ' when the call is made. A null Ligne would fail at the first Item access below.
        Ligne = DataGridRecupererLigneSelectionnee(View)

        ' Actualise dataView Grid
        DetailRemplirRafraichirDatagrid()

        ' A null creation date gives an empty label. Any other value is shown as day/month/year.
        lblFrame3MT101HistoriqueRemiseCreeeLe.Text = IIf(Ligne.Item("REV_CREATION") IsNot DBNull.Value, Format(Ligne.Item("REV_CREATION"), "dd/MM/yyyy"), "").ToString
        ' Read after DetailRemplirRafraichirDatagrid, so it counts every row of the refreshed
        ' underlying table, not just the rows the view shows.
        lblFrame3MT101HistoriqueNombreVirements.Text = DataViewGrid.Table.Rows.Count.ToString
    End Sub
#End Region

#End Region

#Region "Onglet Détail d'un Prélèvement en attente"
    ''' <summary>
    ''' Description : Mise à jour du détail sur l'onglet détail d'un prélèvement defini en attente
    ''' </summary>
    Public Sub MAJDetailPREL_PRELEVEMENT_EN_ATTENTE()
        Dim strSQL As String
        Dim dtsDonnees As New DataTable

        ' The RIB is built inside the SQL by joining the bank, branch, account and key columns
        ' with spaces, using the & operator, and it comes back as one RIB column.
        strSQL = "SELECT Prelevement.DEST_CODE" & ", " &
                "Prelevement.PRE_RS" & ", " &
                "Prelevement.PRE_AGENCE" & ", " &
                "Prelevement.PRE_CB & ' ' & Prelevement.PRE_CG & ' ' & Prelevement.PRE_COMPTE & ' ' & Prelevement.PRE_CLERIB AS RIB" & ", " &
                "Prelevement.PRE_AD1" & ", " &
                "Prelevement.PRE_AD2" & ", " &
                "Prelevement.PRE_CP" & ", " &
                "Prelevement.PRE_VILLE" & ", " &
                "Prelevement.PRE_TEL" & ", " &
                "Prelevement.PRE_MONTANT" & ", " &
                "Prelevement.PRE_EXECUTION" & ", " &
                "Prelevement.PRE_LIBELLE" & ", " &
                "Prelevement.PRE_REF FROM Prelevement WHERE Prelevement.PRE_NUM=" & gintIdElementSelectionne & " ORDER BY Prelevement.DEST_CODE;"
        ' As with transfers, only the first row is used, and a result with no rows fails at the
        ' first Rows(0) access below.
        dtsDonnees = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModulePrelevement.BDD)

        ' This caption is cleared to a single space each time, while the complement value itself
        ' goes into its own label.
        lciFrame3PrelEnAttenteComplement.Text = " "

        If Not dtsDonnees Is Nothing Then
            lblFrame3PrelEnAttenteCodeDest.Text = IIf(dtsDonnees.Rows(0)("DEST_CODE") IsNot DBNull.Value, dtsDonnees.Rows(0)("DEST_CODE"), "").ToString
            lblFrame3PrelEnAttenteNom.Text = IIf(dtsDonnees.Rows(0)("PRE_RS") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_RS"), "").ToString
            lblFrame3PrelEnAttenteCompteBancaire.Text = IIf(dtsDonnees.Rows(0)("PRE_AGENCE") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_AGENCE"), "").ToString
            lblFrame3PrelEnAttenteRIB.Text = IIf(dtsDonnees.Rows(0)("RIB") IsNot DBNull.Value, dtsDonnees.Rows(0)("RIB"), "").ToString
            lblFrame3PrelEnAttenteAdresse.Text = IIf(dtsDonnees.Rows(0)("PRE_AD1") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_AD1"), "").ToString
            lblFrame3PrelEnAttenteComplement.Text = IIf(dtsDonnees.Rows(0)("PRE_AD2") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_AD2"), "").ToString
            ' Postcode and city are joined with a space, so when both are null the label shows a
            ' single space.
            lblFrame3PrelEnAttenteCpVille.Text = IIf(dtsDonnees.Rows(0)("PRE_CP") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_CP"), "").ToString & " " & IIf(dtsDonnees.Rows(0)("PRE_VILLE") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_VILLE"), "").ToString
            lblFrame3PrelEnAttenteTelephone.Text = IIf(dtsDonnees.Rows(0)("PRE_TEL") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_TEL"), "").ToString
            ' The amount is always shown with 2 decimals and the EUR suffix, and a null amount
            ' gives an empty label.
            lblFrame3PrelEnAttenteMontant.Text = IIf(dtsDonnees.Rows(0)("PRE_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(dtsDonnees.Rows(0)("PRE_MONTANT"), 2) & " " & "EUR", "").ToString
            ' This runs only when the global gblnAfficherEquivalent flag is set. It multiplies the
            ' amount by ValeurEuro and labels the result FRF, and DirectCast requires PRE_MONTANT
            ' to be a non-null Double.
            If gblnAfficherEquivalent = True Then
                lblFrame3PrelEnAttenteEquivalent.Text = TurboDLL.General.FormaterMontant(DirectCast(dtsDonnees.Rows(0)("PRE_MONTANT"), Double) * ValeurEuro, 2) & " " & "FRF"
            End If

            ' A null date shows the literal text "Non définie" without translation. Otherwise only
            ' the first ten characters of the date text are kept.
            If dtsDonnees.Rows(0)("PRE_EXECUTION") Is DBNull.Value Then
                lblFrame3PrelEnAttenteExecutionPrevisionnelle.Text = "Non définie"
            Else
                lblFrame3PrelEnAttenteExecutionPrevisionnelle.Text = IIf(dtsDonnees.Rows(0)("PRE_EXECUTION") IsNot DBNull.Value, Left(dtsDonnees.Rows(0)("PRE_EXECUTION"), 10), "").ToString
            End If

            lblFrame3PrelEnAttenteLibelle.Text = IIf(dtsDonnees.Rows(0)("PRE_LIBELLE") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_LIBELLE"), "").ToString
            lblFrame3PrelEnAttenteReference.Text = IIf(dtsDonnees.Rows(0)("PRE_REF") IsNot DBNull.Value, dtsDonnees.Rows(0)("PRE_REF"), "").ToString
        End If
    End Sub

#End Region

End Module
