Imports TurboDLL
Imports System.Math
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Partial Module Details

#Region "Déclaration des variables"

#End Region


#Region "Méthodes"

    ''' <summary>
    ''' Fills the in-progress transfer panels from the first row of the VIREMENT and BENEFICIAIRE
    ''' join for the selected transfer. When the join returns several rows, the ORDER BY on
    ''' BENEF_CODE decides which one is shown.
    ''' </summary>
    Public Sub MAJDetailVIRINT_EN_COURS()

        Dim dtDetail As New DataTable
        Dim dtCodeGrid As New DataTable
        Dim dtPaysDeviseGrid As New DataTable
        ' A rate of 0 means no euro rate is known, and then no euro equivalent is written.
        Dim dTauxDeviseVirementInt As Double = 0
        ' nMODULE is never changed, so only transfers with VIR_MODULE = 0 are matched.
        Dim nMODULE As Integer = 0
        Dim sSQL As String
        Dim sIban As String
        Dim sMontant As String

        sSQL = "SELECT * FROM VIREMENT, BENEFICIAIRE WHERE Virement.VIR_NUM=" & gintIdElementSelectionne.ToString _
        & " AND VIREMENT.ID_BENEF=BENEFICIAIRE.ID_BENEF AND  VIR_MODULE=" & nMODULE & " ORDER BY Virement.BENEF_CODE;"
        ' The currency lookup that follows reads row 0 and casts VIR_DEVISE to String, so it
        ' runs only when the selected transfer exists and carries a currency code.
        dtDetail = BaseDeDonnees.RecupererDonneesBase(sSQL, AccesModules.ListeModule.ModuleVIRINT.BDD())
        'on charge les pays dans la table déviseGrid contenant obligatoirement
        'le code deviseISO pour filtrer
        If Not dtDetail Is Nothing AndAlso dtDetail.Rows.Count > 0 AndAlso Not dtDetail.Rows(0)("VIR_DEVISE") Is DBNull.Value Then
            sSQL = "SELECT * FROM DEVISE WHERE DEV_ISO_DEVISE='" & Replace(DirectCast(dtDetail.Rows(0)("VIR_DEVISE"), String), "'", "''") & "';"
            ' The currency table comes from the PAYSDEVISE database, while the transfer itself comes
            ' from the module's own database.
            dtPaysDeviseGrid = BaseDeDonnees.RecupererDonneesBase(sSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE)
        End If

        'permet de calculer le montant en euro du virement
        If Not dtPaysDeviseGrid Is Nothing AndAlso dtPaysDeviseGrid.Rows.Count > 0 Then
            ' DEV_TAUX multiplies the transfer amount to give euros. For example, 200 in the
            ' transfer currency at a rate of 1.1 gives 220 EUR, which is always formatted with two
            ' decimals.
            dTauxDeviseVirementInt = CDbl(dtPaysDeviseGrid.Rows(0)("DEV_TAUX"))
        Else
            ' With no matching currency row the rate stays 0, which suppresses the euro equivalent
            ' further down.
            dTauxDeviseVirementInt = 0
        End If

        ' ------- Onglets VIREMENT ------- 

        lciFrame3VirIntEncoursDetailVirementEquivalent.Text = " "

        ' ------- Onglets Bénéficiare ------- 

        lciFrame3VirIntEncoursDetailBenefAdresseBanque2.Text = " "
        ' The continuation lines of both addresses get a single-space caption, so the layout keeps
        ' their rows without repeating a label text.
        lciFrame3VirIntEncoursDetailBenefAdresseBanque3.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3VirIntEncoursDetailBenefAdresseBenef3.Text = " "

        If Not dtDetail Is Nothing AndAlso dtDetail.Rows.Count > 0 Then

            sMontant = Nothing
            sIban = Nothing
            ' ------- Onglets Bénéficiare ------- 
            ' Numéro compte comptable
            lblFrame3VirIntEncoursDetailBenefCodeBenef.Text = IIf(dtDetail.Rows(0).Item("VIREMENT.BENEF_CODE") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIREMENT.BENEF_CODE")).ToString
            lblFrame3VirIntEncoursDetailBenefNomBenef.Text = IIf(dtDetail.Rows(0).Item("VIR_RS") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_RS")).ToString
            lblFrame3VirIntEncoursDetailBenefCompteBancaire.Text = IIf(dtDetail.Rows(0).Item("VIR_AGENCE") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_AGENCE")).ToString
            ' Intégration de la notion type pour parametrage de l'affiche ou on traite le type =1 avec le code selectionne dans l'interface
            ' Si type=2 alors on prend les 2 premiers caractère de l'iban, en se basant sur le code pays et le codeposition de la table contenant
            ' les positions de code banque et code agence
            'on affiche le compte banque en mode iban si et seulement si on dispose des informations pays et codeISO et type

            If Not dtDetail.Rows(0).Item("VIR_TYPE") Is DBNull.Value AndAlso DirectCast(dtDetail.Rows(0).Item("VIR_TYPE"), String) <> "" AndAlso Not dtDetail.Rows(0).Item("VIR_IBAN") Is DBNull.Value AndAlso DirectCast(dtDetail.Rows(0).Item("VIR_IBAN"), String) <> "" AndAlso Not dtDetail.Rows(0).Item("VIR_BENEF_CODEPAYS") Is DBNull.Value AndAlso DirectCast(dtDetail.Rows(0).Item("VIR_BENEF_CODEPAYS"), String) <> "" Then
                ' The account is formatted only when the type, the IBAN and the beneficiary
                ' country code are all present and non-empty, because the formatting uses all
                ' three. Otherwise the account label is left blank.
                sIban = General.GeneralFormaterIbanBban(dtDetail.Rows(0).Item("VIR_IBAN"), dtDetail.Rows(0).Item("VIR_TYPE"), dtDetail.Rows(0).Item("VIR_BENEF_CODEPAYS"))
            Else
                sIban = ""
            End If

            lblFrame3VirIntEncoursDetailBenefIbanBban.Text = IIf(Not sIban Is DBNull.Value, sIban, "").ToString

            lblFrame3VirIntEncoursDetailBenefAdresseBenef1.Text = IIf(dtDetail.Rows(0).Item("VIR_AD1") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_AD1")).ToString
            lblFrame3VirIntEncoursDetailBenefAdresseBenef2.Text = IIf(dtDetail.Rows(0).Item("VIR_AD2") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_AD2")).ToString
            lblFrame3VirIntEncoursDetailBenefAdresseBenef3.Text = IIf(dtDetail.Rows(0).Item("VIR_AD3") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_AD3")).ToString
            lblFrame3VirIntEncoursDetailBenefTelephone.Text = IIf(dtDetail.Rows(0).Item("VIR_TEL") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_TEL")).ToString
            lblFrame3VirIntEncoursDetailBenefIdentenfiantNational.Text = IIf(dtDetail.Rows(0).Item("VIR_IDNAT") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_IDNAT")).ToString

            lblFrame3VirIntEncoursDetailBenefCodePaysBDF.Text = IIf(dtDetail.Rows(0).Item("VIR_BENEF_CODEPAYS") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BENEF_CODEPAYS")).ToString

            lblFrame3VirIntEncoursDetailBenefEmail.Text = IIf(dtDetail.Rows(0).Item("BENEF_MAIL") Is DBNull.Value, "", dtDetail.Rows(0).Item("BENEF_MAIL")).ToString

            ' ------- Onglets Banque du bénéficiaire ------- 
            lblFrame3VirIntEncoursDetailBenefNomBanque.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_NOM") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_NOM")).ToString
            lblFrame3VirIntEncoursDetailBenefAdresseBanque1.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_AD1") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_AD1")).ToString
            lblFrame3VirIntEncoursDetailBenefAdresseBanque2.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_AD2") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_AD2")).ToString
            lblFrame3VirIntEncoursDetailBenefAdresseBanque3.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_AD3") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_AD3")).ToString
            lblFrame3VirIntEncoursDetailBenefBIC.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_BIC") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_BIC")).ToString
            lblFrame3VirIntEncoursDetailBenefCodePays.Text = IIf(dtDetail.Rows(0).Item("VIR_BQE_CODEPAYS") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_BQE_CODEPAYS")).ToString

            '----------------------------- ZONE PRINCIPALE ---------------------------------------

            ' on intègre la création de la fonction de formatage...

            If Not dtDetail.Rows(0).Item("VIR_NBDECIMALE") Is DBNull.Value AndAlso Not dtDetail.Rows(0).Item("VIR_NBDECIMALE") Is Nothing AndAlso IsNumeric(dtDetail.Rows(0).Item("VIR_NBDECIMALE")) Then
                ' The number of decimals comes from the transfer itself when VIR_NBDECIMALE holds
                ' a numeric value.
                sMontant = TurboDLL.General.FormaterMontant(dtDetail.Rows(0).Item("VIR_MONTANT"), dtDetail.Rows(0).Item("VIR_NBDECIMALE"))
            Else
                ' Without a usable decimal count the amount is formatted with two decimals.
                sMontant = TurboDLL.General.FormaterMontant(dtDetail.Rows(0).Item("VIR_MONTANT"), 2)
            End If

            ' The label shows the formatted amount, a space, then the currency code. A null amount
            ' gives an empty label.
            lblFrame3VirIntEncoursDetailVirementMontant.Text = IIf(dtDetail.Rows(0).Item("VIR_MONTANT") Is DBNull.Value, "", sMontant & " " & dtDetail.Rows(0).Item("VIR_DEVISE").ToString).ToString

            ' compléter le montant affiché avec l'équivalent en euro, si nécessaire....

            If dtDetail.Rows(0).Item("VIR_DEVISE") Is DBNull.Value Then
                ' rien à faire, affichage sur le montant uniquement
            ElseIf DirectCast(dtDetail.Rows(0).Item("VIR_DEVISE"), String) = "EUR" Then
                ' rien à faire, affichage sur le montant uniquement EURO

            ElseIf dTauxDeviseVirementInt > 0 Then
                ' la devise de référence est différente de l'euro et vaut dTauxDeviseVirementInt par rapport à l'euro

                lblFrame3VirIntEncoursDetailVirementEquivalent.Text = If(dtDetail.Rows(0).Item("VIR_MONTANT") Is DBNull.Value, "", TurboDLL.General.FormaterMontant(CDbl(dtDetail.Rows(0).Item("VIR_MONTANT")) * dTauxDeviseVirementInt, 2) & " EUR").ToString
            Else
                ' on a pas le taux de change devise de référence/euro
            End If

            'recupere la date d'éxécution
            If dtDetail.Rows(0).Item("VIR_EXECUTION") Is DBNull.Value Then
                ' With no execution date, the translated "Non définie" text is shown instead of
                ' leaving the label empty.
                lblFrame3VirIntEncoursDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                ' Left keeps the first ten characters of the value's string form. When that string
                ' is a day/month/year date followed by a time, this is just the date part.
                lblFrame3VirIntEncoursDetailVirementExecutionPrev.Text = Left(dtDetail.Rows(0).Item("VIR_EXECUTION"), 10)
            End If

            lblFrame3VirIntEncoursDetailVirementReference.Text = IIf(dtDetail.Rows(0).Item("VIR_REF_OPE") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_REF_OPE")).ToString

            lblFrame3VirIntEncoursDetailVirementGroupe.Text = IIf(dtDetail.Rows(0).Item("VIR_REPERE") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_REPERE")).ToString

            lblFrame3VirIntEncoursDetailVirementCodePays.Text = IIf(dtDetail.Rows(0).Item("VIR_CODEPAYS_BDF") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_CODEPAYS_BDF")).ToString

            'on charge la table des codes Economique pour remplir les libelles codes Economique et codeReglement et frais
            sSQL = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(dtDetail.Rows(0).Item("VIR_ECO").ToString, "'", "''") & "';"
            ' The labels for the economic, fee and settlement codes are all looked up in the
            ' BPEURO database. Each stored code is matched on the Code column.
            dtCodeGrid = BaseDeDonnees.RecupererDonneesBase(sSQL, BaseDeDonnees.ListeBDD.BPEURO)
            If Not dtCodeGrid Is Nothing AndAlso dtCodeGrid.Rows.Count > 0 Then
                lblFrame3VirIntEncoursDetailVirementCodeEco.Text = IIf(dtCodeGrid.Rows(0).Item("Libelle") Is DBNull.Value, "", dtCodeGrid.Rows(0).Item("Libelle")).ToString
            Else
                ' A code that is not found shows "Non renseigné", as do the fee and settlement codes.
                lblFrame3VirIntEncoursDetailVirementCodeEco.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            sSQL = "SELECT * FROM CODE_FRAIS WHERE Code='" & Replace(dtDetail.Rows(0).Item("VIR_FRAIS").ToString, "'", "''") & "';"
            dtCodeGrid = BaseDeDonnees.RecupererDonneesBase(sSQL, BaseDeDonnees.ListeBDD.BPEURO)
            ' When no fee code matches, this label shows "Non renseigné".
            If Not dtCodeGrid Is Nothing AndAlso dtCodeGrid.Rows.Count > 0 Then
                lblFrame3VirIntEncoursDetailVirementFrais.Text = IIf(dtCodeGrid.Rows(0).Item("Libelle") Is DBNull.Value, "", dtCodeGrid.Rows(0).Item("Libelle")).ToString
            Else
                lblFrame3VirIntEncoursDetailVirementFrais.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            sSQL = "SELECT * FROM CODE_REGLEMENT WHERE Code='" & Replace(dtDetail.Rows(0).Item("VIR_MODE_REG").ToString, "'", "''") & "';"
            dtCodeGrid = BaseDeDonnees.RecupererDonneesBase(sSQL, BaseDeDonnees.ListeBDD.BPEURO)
            ' When no settlement code matches, this label shows "Non renseigné".
            If Not dtCodeGrid Is Nothing AndAlso dtCodeGrid.Rows.Count > 0 Then
                lblFrame3VirIntEncoursDetailVirementModeReglement.Text = IIf(dtCodeGrid.Rows(0).Item("Libelle") Is DBNull.Value, "", dtCodeGrid.Rows(0).Item("Libelle")).ToString
            Else
                lblFrame3VirIntEncoursDetailVirementModeReglement.Text = TurboDLL.General.Traduire("Non renseigné")
            End If

            'Ajoute motif and smotif2 , 3 et 4
            meFrame3VirIntEncoursDetailVirementMotif.Text = IIf(dtDetail.Rows(0).Item("VIR_MOTIF1") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_MOTIF1")).ToString _
            & IIf(dtDetail.Rows(0).Item("VIR_MOTIF2") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_MOTIF2")).ToString _
            & IIf(dtDetail.Rows(0).Item("VIR_MOTIF3") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_MOTIF3")).ToString _
            & IIf(dtDetail.Rows(0).Item("VIR_MOTIF4") Is DBNull.Value, "", dtDetail.Rows(0).Item("VIR_MOTIF4")).ToString

        End If
    End Sub
    ''' <summary>
    ''' Shows the creation date of the selected past batch and the number of transfers it holds.
    ''' </summary>
    Public Sub MAJDetailVIRINT_HISTORIQUE()
        'on rafraichit le datagrid et on isole la ligne selectionee pour 
        'afficher le détail

        Dim gridView1 As GridView
        ' The selected row is captured before the grid is refreshed, so the creation date comes
        ' from the row as the user selected it.
        gridView1 = DataGrid1.DatagridRecupererView()
        'permet de recuperer la ligne selectionnée par l'utilisateur
        Dim view As System.Data.DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gridView1)

        'permet de rafraichir le grid
        DetailRemplirRafraichirDatagrid()

        'Affiche les information
        lblFrame3VirIntHistoriqueRemiseCreeeLe.Text = _
            IIf(view.Item("REV_CREATION") Is DBNull.Value, "", Format(view.Item("REV_CREATION"), "dd/MM/yyyy")).ToString
        ' Table.Rows.Count counts every row of the table behind DataViewGrid, whatever row filter
        ' the view applies.
        lblFrame3VirIntHistoriqueNombreVirements.Text = DataViewGrid.Table.Rows.Count.ToString

    End Sub

#End Region

End Module
