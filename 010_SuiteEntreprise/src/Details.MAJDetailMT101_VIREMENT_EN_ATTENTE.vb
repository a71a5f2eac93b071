' Fills the detail panel for one pending MT101 transfer. It loads the VIREMENT row whose number is
' the currently selected element and whose VIR_MODULE is 2, then looks up the currency rate in the
' PAYSDEVISE database and the economic, fee and payment-mode labels in BPEURO. Each label takes
' one column of the first row, with DBNull turned into an empty string, a translated placeholder
' or "N.C". General.gintIdElementSelectionne must hold the wanted transfer number before the call,
' and when no row matches the panel is left exactly as it was.
Imports DevExpress.XtraEditors
Imports TurboDLL

Partial Module Details


    ''' <summary>
    ''' Only row 0 is read, so if several rows share the same VIR_NUM and module, the one that sorts
    ''' first by BENEF_CODE is displayed and the rest are ignored.
    ''' </summary>
    Public Sub MAJDetailMT101_VIREMENT_EN_ATTENTE()


        'Déclarer les variables
        Dim DT As DataTable
        Dim DTDevise As DataTable
        Dim DTVirement As DataTable
        Dim requete As String
        ' Stays 0 when the currency is not found, and a zero rate disables the euro equivalent
        ' further down.
        Dim tauxDevise As Double = 0
        Dim montant As String = ""
        Dim ModuleVirementEnAttente As Integer
        Dim Virement_IBAN As String = ""

        'Créer les datatables
        DTVirement = New DataTable
        DT = New DataTable
        DTDevise = New DataTable
        ' Value compared with VIR_MODULE in the query, so rows of other module values with the
        ' same number are not picked up.
        ModuleVirementEnAttente = 2

        requete = "SELECT * FROM VIREMENT WHERE " & _
                  "Virement.VIR_NUM=" & General.gintIdElementSelectionne.ToString & " " & _
                  "AND VIR_MODULE=" & ModuleVirementEnAttente & " " & _
                  "ORDER BY Virement.BENEF_CODE;"

        DTVirement = BaseDeDonnees.RecupererDonneesBase(requete, AccesModules.ListeModule.ModuleMT101.BDD, True)
        ' The exit comes before any label is reset, so on an unknown number the previous
        ' transfer's values remain on screen.
        If DTVirement Is Nothing OrElse DTVirement.Rows.Count = 0 Then Exit Sub

        ' Apostrophes are doubled so a currency code containing one stays inside the SQL string
        ' literal.
        requete = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(CStr(DTVirement.Rows(0)("VIR_DEVISE")), "'", "''") & "';"
        DTDevise = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.PAYSDEVISE, True)

        'Compléter les éléments
        If Not DTDevise Is Nothing AndAlso DTDevise.Rows.Count > 0 Then
            ' The rate later multiplies the transfer amount to give euros, for example an amount
            ' of 200 with DEV_TAUX 0.5 gives 100 EUR.
            tauxDevise = (DTDevise.Rows(0).Item("DEV_TAUX"))
        Else
            tauxDevise = 0
        End If

        ' These layout captions are blanked to a single space before the labels are filled, so
        ' they do not keep text from an earlier display.
        lciFrame3MT101EnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3MT101EnAttenteDetailVirementAD2BqeInter.Text = " "
        lciFrame3MT101EnAttenteDetailVirementAD3BqeInter.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque2.Text = " "
        lciFrame3MT101EnAttenteDetailBenefAdresseBanque3.Text = " "

        If Not DTVirement Is Nothing Then

            'Compléter le la partie bénéficiaire
            lblFrame3MT101EnAttenteDetailBenefCodeBenef.Text = IIf(Not DTVirement.Rows(0)("BENEF_CODE") Is DBNull.Value, DTVirement.Rows(0)("BENEF_CODE"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefNomBenef.Text = IIf(Not DTVirement.Rows(0)("VIR_RS") Is DBNull.Value, DTVirement.Rows(0)("VIR_RS"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefCompteBancaire.Text = IIf(Not DTVirement.Rows(0)("VIR_AGENCE") Is DBNull.Value, DTVirement.Rows(0)("VIR_AGENCE"), "").ToString

            ' The IBAN is formatted only when the IBAN, its type and the beneficiary country are
            ' all present and non-empty, and VIR_TYPE must hold a numeric value because CInt
            ' converts it.
            If DTVirement.Rows(0)("VIR_IBAN") IsNot DBNull.Value _
            AndAlso CStr(DTVirement.Rows(0)("VIR_IBAN")) <> "" _
            AndAlso DTVirement.Rows(0)("VIR_TYPE") IsNot DBNull.Value _
            AndAlso CStr(DTVirement.Rows(0)("VIR_TYPE")) <> "" _
            AndAlso DTVirement.Rows(0)("VIR_BENEF_CODEPAYS") IsNot DBNull.Value _
            AndAlso CStr(DTVirement.Rows(0)("VIR_BENEF_CODEPAYS")) <> "" Then
                Virement_IBAN = General.GeneralFormaterIbanBban _
                                (CStr(DTVirement.Rows(0)("VIR_IBAN")), CInt(DTVirement.Rows(0)("VIR_TYPE")), _
                                 CStr(DTVirement.Rows(0)("VIR_BENEF_CODEPAYS")))
            Else

                Virement_IBAN = ""
            End If
            ' Virement_IBAN is a String, so the label simply receives the formatted IBAN, or an
            ' empty string when the data was incomplete.
            lblFrame3MT101EnAttenteDetailBenefIBAN.Text = IIf(Virement_IBAN IsNot DBNull.Value, Virement_IBAN, "").ToString

            lblFrame3MT101EnAttenteDetailBenefAdresseBenef1.Text = IIf(Not DTVirement.Rows(0)("VIR_AD1") Is DBNull.Value, DTVirement.Rows(0)("VIR_AD1"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefAdresseBenef2.Text = IIf(Not DTVirement.Rows(0)("VIR_AD2") Is DBNull.Value, DTVirement.Rows(0)("VIR_AD2"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefAdresseBenef3.Text = IIf(Not DTVirement.Rows(0)("VIR_AD3") Is DBNull.Value, DTVirement.Rows(0)("VIR_AD3"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefTelephone.Text = IIf(Not DTVirement.Rows(0)("VIR_TEL") Is DBNull.Value, DTVirement.Rows(0)("VIR_TEL"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational.Text = IIf(Not DTVirement.Rows(0)("VIR_IDNAT") Is DBNull.Value, DTVirement.Rows(0)("VIR_IDNAT"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefCodePaysBDF.Text = IIf(Not DTVirement.Rows(0)("VIR_BENEF_CODEPAYS") Is DBNull.Value, DTVirement.Rows(0)("VIR_BENEF_CODEPAYS"), "").ToString

            'Compléter la partie Banque
            lblFrame3MT101EnAttenteDetailBenefNomBanque.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_NOM") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_NOM"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefAdresseBanque1.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_AD1") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_AD1"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefAdresseBanque2.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_AD2") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_AD2"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefAdresseBanque3.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_AD3") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_AD3"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefBIC.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_BIC") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_BIC"), "").ToString
            lblFrame3MT101EnAttenteDetailBenefCodePays.Text = IIf(Not DTVirement.Rows(0)("VIR_BQE_CODEPAYS") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQE_CODEPAYS"), "").ToString

            'Compléter les informations du virement

            If DTVirement.Rows(0).Item("VIR_MONTANT") Is DBNull.Value Then
                montant = ""
            ElseIf DTVirement.Rows(0).Item("VIR_NBDECIMALE") IsNot DBNull.Value _
            AndAlso DTVirement.Rows(0).Item("VIR_NBDECIMALE") IsNot Nothing _
            AndAlso IsNumeric(DTVirement.Rows(0).Item("VIR_NBDECIMALE")) Then
                montant = TurboDLL.General.FormaterMontant(CStr(DTVirement.Rows(0).Item("VIR_MONTANT")), CInt(DTVirement.Rows(0).Item("VIR_NBDECIMALE")))
            Else
                montant = TurboDLL.General.FormaterMontant(CStr(DTVirement.Rows(0).Item("VIR_MONTANT")), 2)
            End If
            ' The formatted amount is followed by the currency code, for example the formatted
            ' value, a space and USD.
            lblFrame3MT101EnAttenteDetailVirementMontant.Text = IIf(Not DTVirement.Rows(0)("VIR_MONTANT") Is DBNull.Value, montant & " " & CStr(DTVirement.Rows(0)("VIR_DEVISE")), "").ToString


            ' The euro equivalent is shown only for a non-EUR currency with a known positive rate,
            ' for example 200 at rate 0.5 gives FormaterMontant("100", 2) followed by " EUR"; CStr
            ' follows the current culture when it turns the product into text.
            If DTVirement.Rows(0)("VIR_DEVISE") IsNot DBNull.Value _
            AndAlso CStr(DTVirement.Rows(0)("VIR_DEVISE")) <> "EUR" _
            AndAlso DTVirement.Rows(0)("VIR_MONTANT") IsNot DBNull.Value _
            AndAlso tauxDevise > 0 Then
                lblFrame3MT101EnAttenteDetailVirementEquivalent.Text = IIf(Not DTVirement.Rows(0)("VIR_MONTANT") Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(DTVirement.Rows(0)("VIR_MONTANT")) * tauxDevise), 2) & " EUR", "").ToString
            Else
                lblFrame3MT101EnAttenteDetailVirementEquivalent.Text = ""
            End If


            ' A missing execution date shows the translated "Non définie". Otherwise the label
            ' keeps only the first ten characters of the value's string form, which drops the time
            ' part when the date is written in a ten-character pattern.
            If DTVirement.Rows(0)("VIR_EXECUTION") Is DBNull.Value Then
                lblFrame3MT101EnAttenteDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3MT101EnAttenteDetailVirementExecutionPrev.Text = IIf(Not DTVirement.Rows(0)("VIR_EXECUTION") Is DBNull.Value, Left(CStr(DTVirement.Rows(0)("VIR_EXECUTION")), 10), "").ToString
            End If

            lblFrame3MT101EnAttenteDetailVirementReference.Text = IIf(Not DTVirement.Rows(0)("VIR_REF_OPE") Is DBNull.Value, DTVirement.Rows(0)("VIR_REF_OPE"), "").ToString
            lblFrame3MT101EnAttenteDetailVirementCodePays.Text = IIf(Not DTVirement.Rows(0)("VIR_CODEPAYS_BDF") Is DBNull.Value, DTVirement.Rows(0)("VIR_CODEPAYS_BDF"), "").ToString

            ' The three lookups reuse DT, each replacing the previous table. The transfer's code
            ' is matched against the Code column of a BPEURO reference table, and when no row
            ' matches the label shows the translated "Non renseigné".
            requete = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(DTVirement.Rows(0)("VIR_ECO").ToString, "'", "''") & "';"
            DT = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.BPEURO, True)
            If Not DT Is Nothing AndAlso DT.Rows.Count > 0 Then
                lblFrame3MT101EnAttenteDetailVirementCodeEco.Text = CStr(DT.Rows(0).Item("Libelle"))
            Else
                lblFrame3MT101EnAttenteDetailVirementCodeEco.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            requete = "SELECT * FROM CODE_FRAIS WHERE Code='" & Replace(DTVirement.Rows(0)("VIR_FRAIS").ToString, "'", "''") & "';"
            DT = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.BPEURO, True)
            If Not DT Is Nothing AndAlso DT.Rows.Count > 0 Then
                lblFrame3MT101EnAttenteDetailVirementFrais.Text = CStr(DT.Rows(0).Item("Libelle"))
            Else
                lblFrame3MT101EnAttenteDetailVirementFrais.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            requete = "SELECT * FROM CODE_REGLEMENT WHERE Code='" & Replace(DTVirement.Rows(0)("VIR_MODE_REG").ToString, "'", "''") & "';"
            DT = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.BPEURO, True)
            ' Same lookup as the two above, written on one line, for the payment mode.
            If Not DT Is Nothing AndAlso DT.Rows.Count > 0 Then lblFrame3MT101EnAttenteDetailVirementModeReglement.Text = CStr(DT.Rows(0).Item("Libelle")) Else lblFrame3MT101EnAttenteDetailVirementModeReglement.Text = TurboDLL.General.Traduire("Non renseigné")

            ' The four reason lines are joined with single spaces, and empty parts still leave
            ' their separating spaces.
            meFrame3MT101EnAttenteDetailVirementMotif.Text = _
                   IIf(Not DTVirement.Rows(0)("VIR_MOTIF1") Is DBNull.Value, DTVirement.Rows(0)("VIR_MOTIF1"), "").ToString & " " & _
                   IIf(Not DTVirement.Rows(0)("VIR_MOTIF2") Is DBNull.Value, DTVirement.Rows(0)("VIR_MOTIF2"), "").ToString & " " & _
                   IIf(Not DTVirement.Rows(0)("VIR_MOTIF3") Is DBNull.Value, DTVirement.Rows(0)("VIR_MOTIF3"), "").ToString & " " & _
                   IIf(Not DTVirement.Rows(0)("VIR_MOTIF4") Is DBNull.Value, DTVirement.Rows(0)("VIR_MOTIF4"), "").ToString

            ' The purchase date is formatted as dd/MM/yyyy when present, and left empty when it is
            ' null.
            If IsDBNull(DTVirement.Rows(0)("VIR_DATE_ACHAT")) = False Then
                lblFrame3MT101EnAttenteDetailVirementAchatDevise.Text = Format((DTVirement.Rows(0)("VIR_DATE_ACHAT")), "dd/MM/yyyy")
            Else
                lblFrame3MT101EnAttenteDetailVirementAchatDevise.Text = ""
            End If
            ' The date, contract reference and rate are joined with ten spaces each, so when all
            ' three are missing the text holds only spaces, and the Trim test below then replaces
            ' it with "N.C".
            With lblFrame3MT101EnAttenteDetailVirementAchatDevise
                .Text = .Text & "" & Space(10) & _
                IIf(Not DTVirement.Rows(0)("VIR_REF_CONTRAT") Is DBNull.Value, DTVirement.Rows(0)("VIR_REF_CONTRAT"), "").ToString & Space(10) & _
                IIf(Not DTVirement.Rows(0)("VIR_TAUX") Is DBNull.Value, DTVirement.Rows(0)("VIR_TAUX"), "").ToString
            End With
            If Trim(lblFrame3MT101EnAttenteDetailVirementAchatDevise.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementAchatDevise.Text = "N.C"
            End If

            ' The three additional-information lines are joined with single spaces, and the Trim
            ' test below turns an all-empty result into "N.C".
            With lblFrame3MT101EnAttenteDetailVirementReseignementsCompl
                .Text = IIf(Not DTVirement.Rows(0)("VIR_RC1") Is DBNull.Value, DTVirement.Rows(0)("VIR_RC1"), "").ToString & " " & _
        IIf(Not DTVirement.Rows(0)("VIR_RC2") Is DBNull.Value, DTVirement.Rows(0)("VIR_RC2"), "").ToString & " " & _
        IIf(Not DTVirement.Rows(0)("VIR_RC3") Is DBNull.Value, DTVirement.Rows(0)("VIR_RC3"), "").ToString

            End With
            If Trim(lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementReseignementsCompl.Text = "N.C"
            End If

            ' Intermediary bank fields show "N.C" both for DBNull and, through the Trim test that
            ' follows each one, for a blank or whitespace-only value.
            lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Text = _
                IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_NOM"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementNomBqeInter.Text = "N.C"
            End If

            lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Text = _
            IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD1") Is DBNull.Value, _
            DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD1"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementAD1BqeInter.Text = "N.C"
            End If

            ' The AD2 and AD3 layout captions were blanked at the start, while these labels always
            ' end with either the address line or "N.C".
            lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Text = _
           IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD2") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD2"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementAD2BqeInter.Text = "N.C"
            End If

            lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Text = _
            IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD3") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_AD3"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementAD3BqeInter.Text = "N.C"
            End If

            lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Text = _
            IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_PAYS") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_PAYS"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter.Text = "N.C"
            End If

            ' The BIC is the last intermediary field, and it follows the same null-or-blank rule
            ' that gives "N.C".
            lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Text = _
            IIf(Not DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_BIC") Is DBNull.Value, DTVirement.Rows(0)("VIR_BQEINTERMEDIAIRE_BIC"), "N.C").ToString
            If Trim(lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Text) = "" Then
                lblFrame3MT101EnAttenteDetailVirementBICBqeInter.Text = "N.C"
            End If

        End If

    End Sub
End Module
