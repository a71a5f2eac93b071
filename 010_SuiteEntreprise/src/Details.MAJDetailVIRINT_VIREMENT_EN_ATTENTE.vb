' Fills the read-only detail panel for one pending transfer, using the record whose VIR_NUM equals
' gintIdElementSelectionne and whose VIR_MODULE is 0. The transfer row is read first. Its
' VIR_DEVISE value is then used to fetch a rate from the DEVISE table, and its VIR_ECO, VIR_FRAIS
' and VIR_MODE_REG codes are turned into text through lookup tables in the BPEURO database. Every
' other value is copied straight from the row into the module's labels. The global selection id
' must be set before the call. The routine only writes to the controls and returns nothing.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports DevExpress.XtraEditors
#End Region

Partial Module Details

#Region "Déclarations des variables"
#End Region

#Region "Fonctions"

    ' ------------------------------------------------------------------------
    ' MAJ DETAIL DU VIREMENT
    ' ------------------------------------------------------------------------
    Public Sub MAJDetailVIRINT_VIREMENT_EN_ATTENTE()

        Dim TableEco As DataTable
        Dim TableVIR As DataTable
        Dim TableDev As DataTable
        ' Stays 0 unless the currency lookup finds a row. A rate of 0 or less hides the EUR
        ' equivalent further down.
        Dim dblTauxEquivalent As Double = 0
        Dim Requete As String

        TableVIR = New DataTable
        TableEco = New DataTable
        TableDev = New DataTable

        ' Value that VIR_MODULE must match in the query below, so only records of module 0 are
        ' shown.
        Dim intModule As Integer = 0

        ' On récupère les données du virement
        Dim strIBAN As String = ""
        Dim strMontant As String = ""

        ' --> Module de virement 
        intModule = 0

        ' The id is an Integer, so putting it straight into the text yields a plain number. If
        ' several rows share the VIR_NUM, only row 0 is used, which after this ORDER BY is the row
        ' with the lowest BENEF_CODE.
        Requete = "SELECT * FROM VIREMENT WHERE Virement.VIR_NUM=" & _
                    gintIdElementSelectionne.ToString & " AND VIR_MODULE=" & intModule & " ORDER BY Virement.BENEF_CODE;"
        TableVIR = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.AccesModules.ListeModule.ModuleVIRINT.BDD)
        ' A missing or empty result exits before any label is touched, so the panel keeps whatever
        ' the previous call wrote.
        If TableVIR Is Nothing OrElse TableVIR.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Récupération du taux de la devise

        Requete = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(DirectCast(TableVIR.Rows(0).Item("VIR_DEVISE"), String), "'", "''") & "';"
        ' The currency code is matched in the PAYSDEVISE database. Single quotes are doubled here
        ' in the same way as in the code lookups further down.
        TableDev = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.BaseDeDonnees.ListeBDD.PAYSDEVISE)
        If Not TableDev Is Nothing AndAlso TableDev.Rows.Count > 0 Then
            ' DEV_TAUX is converted to Double. It is later multiplied by the amount, so it is read
            ' as euros per unit of the transfer currency.
            dblTauxEquivalent = TableDev.Rows(0).Item("DEV_TAUX")
        Else
            ' No matching currency row leaves the rate at 0, which turns off the EUR equivalent
            ' line.
            dblTauxEquivalent = 0
        End If

        ' Contrôle des Lignes supplémentaires qui servent juste à apporter des précisions sur les cellules qui les suit
        lciFrame3VirIntEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Text = " "
        lciFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Text = " "
        lciFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Text = " "

        ' The early exit above already guarantees at least one row, so every Rows(0) read below
        ' has a row to read.
        If Not TableVIR Is Nothing Then

            ' Affichage
            '-----------
            'BENEFICIAIRE
            lblFrame3VirIntEnAttenteDetailBenefCodeBenef.Text = IIf(TableVIR.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value, TableVIR.Rows(0).Item("BENEF_CODE"), "").ToString
            ' Every field follows the same pattern: IIf evaluates both branches, so the column is
            ' read twice, and a DBNull becomes an empty string through ToString.
            lblFrame3VirIntEnAttenteDetailBenefNomBenef.Text = IIf(TableVIR.Rows(0).Item("VIR_RS") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_RS"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefCompteBancaire.Text = IIf(TableVIR.Rows(0).Item("VIR_AGENCE") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_AGENCE"), "").ToString

            ' --> Conversion IBAN BBAN
            If TableVIR.Rows(0).Item("VIR_IBAN") IsNot DBNull.Value AndAlso DirectCast(TableVIR.Rows(0).Item("VIR_IBAN"), String) <> "" _
                AndAlso TableVIR.Rows(0).Item("VIR_TYPE") IsNot DBNull.Value _
                AndAlso DirectCast(TableVIR.Rows(0).Item("VIR_TYPE"), String) <> "" _
                AndAlso TableVIR.Rows(0).Item("VIR_BENEF_CODEPAYS") IsNot DBNull.Value AndAlso DirectCast(TableVIR.Rows(0).Item("VIR_BENEF_CODEPAYS"), String) <> "" Then

                ' Formatting is attempted only when VIR_IBAN, VIR_TYPE and VIR_BENEF_CODEPAYS are
                ' all non-null and non-empty. VIR_TYPE is passed as an Integer through CInt.
                strIBAN = General.GeneralFormaterIbanBban(CStr(TableVIR.Rows(0).Item("VIR_IBAN")), CInt(TableVIR.Rows(0).Item("VIR_TYPE")), CStr(TableVIR.Rows(0).Item("VIR_BENEF_CODEPAYS")))
            Else
                strIBAN = ""
            End If
            ' strIBAN is a String, so the label gets either the formatted value or an empty string
            ' when any of the three source fields was missing.
            lblFrame3VirIntEnAttenteDetailBenefIBAN.Text = IIf(strIBAN IsNot DBNull.Value, strIBAN, "").ToString

            lblFrame3VirIntEnAttenteDetailBenefAdresseBenef1.Text = IIf(TableVIR.Rows(0).Item("VIR_AD1") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_AD1"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefAdresseBenef2.Text = IIf(TableVIR.Rows(0).Item("VIR_AD2") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_AD2"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefAdresseBenef3.Text = IIf(TableVIR.Rows(0).Item("VIR_AD3") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_AD3"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefTelephone.Text = IIf(TableVIR.Rows(0).Item("VIR_TEL") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_TEL"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefIdentenfiantNational.Text = IIf(TableVIR.Rows(0).Item("VIR_IDNAT") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_IDNAT"), "").ToString
            ' The same beneficiary country code also feeds the IBAN formatting above.
            lblFrame3VirIntEnAttenteDetailBenefCodePaysBDF.Text = IIf(TableVIR.Rows(0).Item("VIR_BENEF_CODEPAYS") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BENEF_CODEPAYS"), "").ToString

            ' BANQUE DU BENEFICIAIRE
            lblFrame3VirIntEnAttenteDetailBenefNomBanque.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_NOM") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_NOM"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefAdresseBanque1.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_AD1") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_AD1"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefAdresseBanque2.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_AD2") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_AD2"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefAdresseBanque3.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_AD3") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_AD3"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefBIC.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_BIC") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_BIC"), "").ToString
            lblFrame3VirIntEnAttenteDetailBenefCodePays.Text = IIf(TableVIR.Rows(0).Item("VIR_BQE_CODEPAYS") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQE_CODEPAYS"), "").ToString

            ' OPERATION
            ' Montant
            If TableVIR.Rows(0).Item("VIR_MONTANT") Is DBNull.Value Then
                strMontant = ""
            ElseIf TableVIR.Rows(0).Item("VIR_NBDECIMALE") IsNot DBNull.Value AndAlso TableVIR.Rows(0).Item("VIR_NBDECIMALE") IsNot Nothing _
                AndAlso IsNumeric(TableVIR.Rows(0).Item("VIR_NBDECIMALE")) Then

                ' The stored VIR_NBDECIMALE sets the number of decimals only when it is present
                ' and numeric.
                strMontant = TurboDLL.General.FormaterMontant(CStr(TableVIR.Rows(0).Item("VIR_MONTANT")), CInt(TableVIR.Rows(0).Item("VIR_NBDECIMALE")))
            Else
                ' Two decimals are used when VIR_NBDECIMALE is null or not numeric.
                strMontant = TurboDLL.General.FormaterMontant(CStr(TableVIR.Rows(0).Item("VIR_MONTANT")), 2)
            End If
            ' The currency code follows the formatted amount after a single space. A null amount
            ' gives an empty label.
            lblFrame3VirIntEnAttenteDetailVirementMontant.Text = IIf(TableVIR.Rows(0).Item("VIR_MONTANT") IsNot DBNull.Value, strMontant & " " & DirectCast(TableVIR.Rows(0).Item("VIR_DEVISE"), String), "").ToString

            ' Contrevaleur EUR
            If Not TableVIR.Rows(0).Item("VIR_DEVISE") Is DBNull.Value AndAlso DirectCast(TableVIR.Rows(0).Item("VIR_DEVISE"), String) <> "EUR" AndAlso dblTauxEquivalent > 0 Then
                ' The equivalent is the amount times the rate, formatted with 2 decimals and
                ' suffixed with EUR. For example, 100 in a currency whose DEV_TAUX is 0.9 gives 90
                ' before formatting. It is shown only when the currency is not EUR and the rate is
                ' above 0.
                lblFrame3VirIntEnAttenteDetailVirementEquivalent.Text = If(TableVIR.Rows(0).Item("VIR_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(TableVIR.Rows(0).Item("VIR_MONTANT")) * dblTauxEquivalent), 2) & " EUR", "").ToString
            Else
                ' EUR transfers, a null currency and a missing rate all leave this label empty.
                lblFrame3VirIntEnAttenteDetailVirementEquivalent.Text = ""
            End If

            ' Date d'exécution
            If TableVIR.Rows(0).Item("VIR_EXECUTION") Is DBNull.Value Then
                ' A missing execution date shows the translated text instead of an empty label.
                lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                ' Keeps the first 10 characters of the value's string form, which drops any time
                ' part that follows a 10-character date.
                lblFrame3VirIntEnAttenteDetailVirementExecutionPrev.Text = IIf(TableVIR.Rows(0).Item("VIR_EXECUTION") IsNot DBNull.Value, Left(CStr(TableVIR.Rows(0).Item("VIR_EXECUTION")), 10), "").ToString
            End If

            lblFrame3VirIntEnAttenteDetailVirementReference.Text = IIf(TableVIR.Rows(0).Item("VIR_REF_OPE") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_REF_OPE"), "").ToString
            lblFrame3VirIntEnAttenteDetailVirementCodePays.Text = IIf(TableVIR.Rows(0).Item("VIR_CODEPAYS_BDF") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_CODEPAYS_BDF"), "").ToString

            ' Single quotes in the code are doubled to keep the SQL literal intact. A DBNull
            ' VIR_ECO gives an empty code.
            Requete = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(TableVIR.Rows(0).Item("VIR_ECO").ToString, "'", "''") & "';"
            TableEco = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO)
            ' Unlike the fee and settlement lookups below, an unknown economic code shows
            ' translated fallback text rather than an empty label.
            If Not TableEco Is Nothing AndAlso TableEco.Rows.Count > 0 Then
                lblFrame3VirIntEnAttenteDetailVirementCodeEco.Text = DirectCast(TableEco.Rows(0).Item("Libelle"), String)
            Else
                lblFrame3VirIntEnAttenteDetailVirementCodeEco.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            Requete = "SELECT * FROM CODE_FRAIS WHERE Code='" & Replace(TableVIR.Rows(0).Item("VIR_FRAIS").ToString, "'", "''") & "';"
            ' TableEco is reused for each code lookup, and every call replaces the previous
            ' result.
            TableEco = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO)
            If Not TableEco Is Nothing AndAlso TableEco.Rows.Count > 0 Then
                ' A code that is not found clears the label; there is no fallback text here.
                lblFrame3VirIntEnAttenteDetailVirementFrais.Text = DirectCast(TableEco.Rows(0).Item("Libelle"), String)
            Else
                lblFrame3VirIntEnAttenteDetailVirementFrais.Text = ""
            End If

            Requete = "SELECT * FROM CODE_REGLEMENT WHERE Code='" & Replace(TableVIR.Rows(0).Item("VIR_MODE_REG").ToString, "'", "''") & "';"
            TableEco = TurboDLL.BaseDeDonnees.RecupererDonneesBase(Requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO)
            If Not TableEco Is Nothing AndAlso TableEco.Rows.Count > 0 Then
                ' Same rule as the fee code: the label is cleared when the code is not found.
                lblFrame3VirIntEnAttenteDetailVirementModeReglement.Text = DirectCast(TableEco.Rows(0).Item("Libelle"), String)
            Else
                lblFrame3VirIntEnAttenteDetailVirementModeReglement.Text = ""
            End If

            'Motif du virement
            meFrame3VirIntEnAttenteDetailVirementMotif.Text = IIf(TableVIR.Rows(0).Item("VIR_MOTIF1") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_MOTIF1"), "").ToString & " " & IIf(TableVIR.Rows(0).Item("VIR_MOTIF2") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_MOTIF2"), "").ToString & " " & _
                                                              IIf(TableVIR.Rows(0).Item("VIR_MOTIF3") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_MOTIF3"), "").ToString & " " & IIf(TableVIR.Rows(0).Item("VIR_MOTIF4") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_MOTIF4"), "").ToString

            ' Achat de devise
            If Not IsDBNull(TableVIR.Rows(0).Item("VIR_DATE_ACHAT")) Then
                ' The purchase date is shown in dd/MM/yyyy form. A null date leaves the label
                ' empty until the next line appends to it.
                lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text = Format(TableVIR.Rows(0).Item("VIR_DATE_ACHAT"), "dd/MM/yyyy")
            Else
                lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text = ""
            End If

            ' The contract reference and the rate are appended, each after 10 spaces. With no
            ' date, no reference and no rate, the label holds only the 20 spaces.
            lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text = lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text & "" & Space(10) & IIf(TableVIR.Rows(0).Item("VIR_REF_CONTRAT") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_REF_CONTRAT"), "").ToString & Space(10) & IIf(TableVIR.Rows(0).Item("VIR_TAUX") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_TAUX"), "").ToString
            ' Trimming catches that all-blank case, so a line made only of separators becomes N.C.
            If Trim(lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementAchatDevise.Text = "N.C"
            End If
            ' The three lines of extra information are joined with single spaces. If all three are
            ' null, only the two separator spaces remain, and the check below turns that into N.C.
            lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Text = IIf(TableVIR.Rows(0).Item("VIR_RC1") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_RC1"), "").ToString & " " & IIf(TableVIR.Rows(0).Item("VIR_RC2") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_RC2"), "").ToString & " " & _
                                                                            IIf(TableVIR.Rows(0).Item("VIR_RC3") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_RC3"), "").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementReseignementsCompl.Text = "N.C"
            End If

            ' Banque intermediaire
            lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_NOM") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_NOM"), "N.C").ToString
            ' For the intermediary bank, a DBNull already yields N.C through IIf. This check adds
            ' the same result for empty or whitespace-only stored values.
            If Trim(lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementNomBqeInter.Text = "N.C"
            End If

            ' The first intermediary address line follows the same rule: null, empty or blank
            ' becomes N.C.
            lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD1") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD1"), "N.C").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementAD1BqeInter.Text = "N.C"
            End If

            ' This writes to the value label. The matching caption item was set to a single space
            ' at the top of the routine.
            lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD2") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD2"), "N.C").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementAD2BqeInter.Text = "N.C"
            End If

            ' Same as the second address line. The value label gets N.C when the stored text is
            ' null or blank.
            lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD3") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_AD3"), "N.C").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementAD3BqeInter.Text = "N.C"
            End If

            ' The intermediary bank country code uses the same N.C rule as the name and the
            ' addresses.
            lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_PAYS") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_PAYS"), "N.C").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementCodePaysBqeInter.Text = "N.C"
            End If

            ' The BIC is the last intermediary field, with the same null-or-blank rule. No label
            ' in this block is ever left empty.
            lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Text = IIf(TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_BIC") IsNot DBNull.Value, TableVIR.Rows(0).Item("VIR_BQEINTERMEDIAIRE_BIC"), "N.C").ToString
            If Trim(lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Text) = "" Then
                lblFrame3VirIntEnAttenteDetailVirementBICBqeInter.Text = "N.C"
            End If

        End If

    End Sub

#End Region

End Module
