' Fills the detail panel for one pending euro transfer. It first blanks every beneficiary and
' transfer field, then reads the VIREMENT row whose number is gintIdElementSelectionne within
' module 1 and copies its columns into the labels, with DBNull shown as an empty string. Three
' lookups against the BPEURO base then turn the economic, fee and settlement codes into their
' Libelle text. The caller must set gintIdElementSelectionne before calling, because the query
' reads it directly.
Imports TurboDLL.General
Imports TurboDLL.Saisie
Imports TurboDLL.Enumeration
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports System.Math

Partial Module Details

    ''' <summary>
    ''' Reads only the first returned row, and writes only to the panel's controls and nothing back
    ''' to the database.
    ''' </summary>
    Public Sub MAJDetailVIREUR_VIREMENT_EN_ATTENTE()

        Dim dt3 As New DataTable
        Dim dt4 As New DataTable
        Dim strSQL As String
        Dim strIban As String = ""

        ' Clearing everything first means a missing or empty result leaves a blank panel rather
        ' than the previous transfer's values.
        lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefNomBenef.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefIBAN.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefTelephone.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefNomBanque.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefBIC.Text = ""
        lblFrame3VirEuroEnAttenteDetailBenefCodePays.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementMontant.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementEquivalent.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementReference.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementCodePays.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementFrais.Text = ""
        lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Text = ""
        meFrame3VirEuroEnAttenteDetailVirementMotif.Text = ""

        ' The id is concatenated as a number. Only Rows(0) is used later, so if several rows share
        ' a VIR_NUM, the one whose BENEF_CODE sorts first is shown.
        strSQL = "SELECT * " & _
        "FROM VIREMENT " & _
        "WHERE Virement.VIR_NUM=" & gintIdElementSelectionne & _
        " AND VIR_MODULE=1" & _
        " ORDER BY Virement.BENEF_CODE;"


        dt3 = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleVIREUR.BDD)

        ' These layout captions are set to a single space whether or not a row is found.
        lciFrame3VirEuroEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Text = " "

        ' With no table or no row, the method stops here and all fields stay blank from the reset
        ' above.
        If dt3 Is Nothing = False AndAlso dt3.Rows.Count > 0 Then
            ' Each field follows the same pattern: DBNull becomes "", and any other value is shown
            ' through ToString.
            lblFrame3VirEuroEnAttenteDetailBenefCodeBenef.Text = IIf(Not dt3.Rows(0)("BENEF_CODE") Is DBNull.Value, dt3.Rows(0)("BENEF_CODE"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefNomBenef.Text = IIf(Not dt3.Rows(0)("VIR_RS") Is DBNull.Value, dt3.Rows(0)("VIR_RS"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefCompteBancaire.Text = IIf(Not dt3.Rows(0)("VIR_AGENCE") Is DBNull.Value, dt3.Rows(0)("VIR_AGENCE"), "").ToString
            ' strIban holds "" when the column is null; otherwise it holds the text
            ' GeneralFormaterIbanBban returns for mode 1.
            strIban = If(dt3.Rows(0)("VIR_IBAN") Is DBNull.Value, "", GeneralFormaterIbanBban(dt3.Rows(0)("VIR_IBAN"), 1))
            lblFrame3VirEuroEnAttenteDetailBenefIBAN.Text = IIf(Not strIban Is DBNull.Value, strIban, "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef1.Text = IIf(Not dt3.Rows(0)("VIR_AD1") Is DBNull.Value, dt3.Rows(0)("VIR_AD1"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef2.Text = IIf(Not dt3.Rows(0)("VIR_AD2") Is DBNull.Value, dt3.Rows(0)("VIR_AD2"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBenef3.Text = IIf(Not dt3.Rows(0)("VIR_AD3") Is DBNull.Value, dt3.Rows(0)("VIR_AD3"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefTelephone.Text = IIf(Not dt3.Rows(0)("VIR_TEL") Is DBNull.Value, dt3.Rows(0)("VIR_TEL"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefIdentenfiantNational.Text = IIf(Not dt3.Rows(0)("VIR_IDNAT") Is DBNull.Value, dt3.Rows(0)("VIR_IDNAT"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefCodePaysBDF.Text = IIf(Not dt3.Rows(0)("VIR_BENEF_CODEPAYS") Is DBNull.Value, dt3.Rows(0)("VIR_BENEF_CODEPAYS"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefNomBanque.Text = IIf(Not dt3.Rows(0)("VIR_BQE_NOM") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_NOM"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque1.Text = IIf(Not dt3.Rows(0)("VIR_BQE_AD1") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_AD1"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque2.Text = IIf(Not dt3.Rows(0)("VIR_BQE_AD2") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_AD2"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefAdresseBanque3.Text = IIf(Not dt3.Rows(0)("VIR_BQE_AD3") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_AD3"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefBIC.Text = IIf(Not dt3.Rows(0)("VIR_BQE_BIC") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_BIC"), "").ToString
            lblFrame3VirEuroEnAttenteDetailBenefCodePays.Text = IIf(Not dt3.Rows(0)("VIR_BQE_CODEPAYS") Is DBNull.Value, dt3.Rows(0)("VIR_BQE_CODEPAYS"), "").ToString
            ' The " EUR" suffix is added only when an amount exists, so a null amount shows
            ' nothing at all.
            lblFrame3VirEuroEnAttenteDetailVirementMontant.Text = (If(Not dt3.Rows(0)("VIR_MONTANT") Is DBNull.Value, FormaterMontant(dt3.Rows(0)("VIR_MONTANT")) & " EUR", "")).ToString
            ' The equivalent is the amount multiplied by ValeurEuro, with " FRF" appended. For
            ' example, if ValeurEuro were 2, an amount of 100 would show as the formatted value of
            ' 200. When the flag is off, the label keeps the empty text set at the top.
            If gblnAfficherEquivalent = True Then
                lblFrame3VirEuroEnAttenteDetailVirementEquivalent.Text = (If(Not dt3.Rows(0)("VIR_MONTANT") Is DBNull.Value, FormaterMontant((CDbl(dt3.Rows(0)("VIR_MONTANT")) * ValeurEuro)) & " FRF", "")).ToString
            End If


            ' A null execution date shows the translated "Non définie" instead of staying blank.
            If dt3.Rows(0)("VIR_EXECUTION") Is DBNull.Value Then
                lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Text = Traduire("Non définie")
            Else
                ' Left keeps the first ten characters of the value's string form, which depends on
                ' the current culture. A date followed by a time is cut down to its date part when
                ' the date takes exactly ten characters.
                lblFrame3VirEuroEnAttenteDetailVirementExecutionPrev.Text = IIf(Not dt3.Rows(0)("VIR_EXECUTION") Is DBNull.Value, Left(dt3.Rows(0)("VIR_EXECUTION"), 10), "").ToString
            End If

            ' Reference and country code are copied as stored, without lookup or formatting.
            lblFrame3VirEuroEnAttenteDetailVirementReference.Text = IIf(Not dt3.Rows(0)("VIR_REF_OPE") Is DBNull.Value, dt3.Rows(0)("VIR_REF_OPE"), "").ToString
            lblFrame3VirEuroEnAttenteDetailVirementCodePays.Text = IIf(Not dt3.Rows(0)("VIR_CODEPAYS_BDF") Is DBNull.Value, dt3.Rows(0)("VIR_CODEPAYS_BDF"), "").ToString

            'Lecture du libellé du code économique
            strSQL = "SELECT * FROM CODE_ECONOMIQUE" & " WHERE Code='" & Replace(dt3.Rows(0)("VIR_ECO").ToString, "'", "''") & "';"
            ' The code is quoted with single quotes doubled. A null VIR_ECO becomes "" through
            ' ToString, so the lookup searches for an empty code.
            dt4 = RecupererDonneesBase(strSQL, ListeBDD.BPEURO)
            ' An unknown or empty economic code shows the translated "Non renseigné".
            If dt4 Is Nothing = False AndAlso dt4.Rows.Count > 0 Then
                ' DirectCast to String throws if the Libelle column is DBNull.
                lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Text = DirectCast(dt4.Rows(0)("Libelle"), String)
            Else
                lblFrame3VirEuroEnAttenteDetailVirementCodeEco.Text = Traduire("Non renseigné")
            End If


            'Lecture du libellé du mode de frais
            strSQL = "SELECT * FROM CODE_FRAIS" & " WHERE Code='" & Replace(dt3.Rows(0)("VIR_FRAIS").ToString, "'", "''") & "';"
            ' Unlike the economic code, an unmatched fee code has no fallback text, so the label
            ' stays empty.
            dt4 = RecupererDonneesBase(strSQL, ListeBDD.BPEURO)
            If dt4 Is Nothing = False AndAlso dt4.Rows.Count > 0 Then

                lblFrame3VirEuroEnAttenteDetailVirementFrais.Text = DirectCast(dt4.Rows(0)("Libelle"), String)
            End If

            'Lecture du libellé du mode de réglement
            strSQL = "SELECT * FROM CODE_REGLEMENT" & " WHERE Code='" & Replace(dt3.Rows(0)("VIR_MODE_REG").ToString, "'", "''") & "';"
            ' The settlement mode follows the fee rule: no match leaves the label empty.
            dt4 = RecupererDonneesBase(strSQL, ListeBDD.BPEURO)
            If dt4 Is Nothing = False AndAlso dt4.Rows.Count > 0 Then
                lblFrame3VirEuroEnAttenteDetailVirementModeReglement.Text = DirectCast(dt4.Rows(0)("Libelle"), String)
            End If

            ' The four reason parts are joined in order with no separator, and null parts add
            ' nothing.
            meFrame3VirEuroEnAttenteDetailVirementMotif.Text = IIf(Not dt3.Rows(0)("VIR_MOTIF1") Is DBNull.Value, dt3.Rows(0)("VIR_MOTIF1"), "").ToString
            meFrame3VirEuroEnAttenteDetailVirementMotif.Text = meFrame3VirEuroEnAttenteDetailVirementMotif.Text & IIf(Not dt3.Rows(0)("VIR_MOTIF2") Is DBNull.Value, dt3.Rows(0)("VIR_MOTIF2"), "").ToString
            meFrame3VirEuroEnAttenteDetailVirementMotif.Text = meFrame3VirEuroEnAttenteDetailVirementMotif.Text & IIf(Not dt3.Rows(0)("VIR_MOTIF3") Is DBNull.Value, dt3.Rows(0)("VIR_MOTIF3"), "").ToString
            meFrame3VirEuroEnAttenteDetailVirementMotif.Text = meFrame3VirEuroEnAttenteDetailVirementMotif.Text & IIf(Not dt3.Rows(0)("VIR_MOTIF4") Is DBNull.Value, dt3.Rows(0)("VIR_MOTIF4"), "").ToString

        End If

    End Sub
End Module
