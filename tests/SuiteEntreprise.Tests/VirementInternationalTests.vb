''' <summary>
''' The international transfers (CFONB 320) and the MT101 transfers: countries and currencies,
''' banks, beneficiaries, waiting transfers and groups, the remittance files, the nodes' print
''' previews, each reached from the main window.
''' </summary>
Public Class VirementInternationalTests

    Private Shared Function Connexion(ByVal inst As Installation, ByVal strBase As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase & ".accdb"))
        cnx.Open()
        Return cnx
    End Function

    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ParamArray strRequetes As String())
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using cmd As OleDbCommand = cnx.CreateCommand()
                For Each strRequete As String In strRequetes
                    cmd.CommandText = strRequete
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                Next
            End Using
        End Using
    End Sub

    Private Shared Function Lignes(ByVal inst As Installation, ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As OleDbConnection = Connexion(inst, strBase)
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>A message box: Yes to a deletion or a change asked for, No to the other questions (and the notices close).</summary>
    Private Shared Function RepondreMessage(ByVal f As Form) As Boolean
        Dim strTexte As String = Repondeur.TexteMessage(f)
        f.DialogResult = If(strTexte.Contains("supprimer") OrElse strTexte.Contains("Voulez-vous la modifier"), DialogResult.Yes, DialogResult.No)
        Return True
    End Function

    ''' <summary>A Japanese beneficiary of the company with its account and bank, as the beneficiary form writes them.</summary>
    Private Shared Sub BeneficiaireJaponais(ByVal inst As Installation)
        Executer(inst, "SE_VIRINTW",
            "INSERT INTO BANQUE (BQE_NOM, BQE_BIC, BQE_CODEPAYS, BQE_AD1, BQE_AD2, BQE_AD3) VALUES ('BANK OF TOKYO', 'BOTKJPJTXXX', 'JP', '', '', '')",
            "INSERT INTO BENEFICIAIRE (BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS) VALUES ('TANAKA', 'TANAKA TRADING', '1-2 GINZA', '104-0061 TOKYO', '', 'JP')",
            "INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_AGENCE, DOB_COMPTE, DOB_IBAN, DOB_TYPE, ID_BANQUE, ID_BENEF) VALUES ('TOKYO GINZA', '', '1234567', '2', 1, 1)",
            "INSERT INTO SOCIETE_BENEFICIAIRE (ID_BENEF, SOC_CODE) VALUES (1, 1)")
    End Sub

    <Fact>
    Public Sub PaysDevisesEtBanques_CodeIsoVideRefuse_PuisAjoutesEtModifies()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT", "RFT")
                    SansPaysNiDevises(inst)
                    Dim strErreur As String = Nothing
                    Dim intPays, intBanques, intBanquesGrille As Integer
                    Dim intApresRefus As Integer = -1
                    Dim dtPays As DataTable = Nothing, dtBanque As DataTable = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.VirementInternational = True
                            modules.OperationSwift = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormPaysDevises Then
                                Dim frm As FormPaysDevises = DirectCast(f, FormPaysDevises)
                                intPays += 1
                                If intPays = 1 Then
                                    ' A country without its ISO code: refused when the form closes, it stays open.
                                    frm.txtIntitulePays.Text = "JAPON"
                                    frm.cbosIntituleDevise.Text = "YEN"
                                    frm.txtIsoDevise.Text = "JPY"
                                    frm.txtDecimales.Text = "0"
                                    frm.txtCours.Text = "0,0061"
                                    frm.btnEnregistrer.PerformClick()
                                    Return False
                                ElseIf intPays = 2 Then
                                    intApresRefus = Lignes(inst, "SE_PaysDevise", "SELECT * FROM PAYS").Rows.Count + Lignes(inst, "SE_PaysDevise", "SELECT * FROM DEVISE").Rows.Count
                                    frm.txtIsoPays.Text = "JP"
                                Else
                                    frm.txtCours.Text = "0,0065"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBanque Then
                                Dim frm As FormBanque = DirectCast(f, FormBanque)
                                intBanques += 1
                                If intBanques = 1 Then
                                    frm.cbosBanque.Text = "BANK OF TOKYO"
                                    frm.cboCodePaysBanque.SelectedValue = "JP"
                                    frm.txtAdresseBanque1.Text = "2 MARUNOUCHI"
                                    frm.txtCodeBic.Text = "BOTKJPJTXXX"
                                Else
                                    frm.txtAdresseBanque2.Text = "CHIYODA TOKYO"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the countries and currencies, clicks New, then modifies the
                            ' country made; then the same with the banks.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntPayesDevises.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalPaysEtDevisesNouveau.Links(0).PerformClick()
                                DataGrid1.gvFrame2VirIntPaysDevises.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementInternationalPaysEtDevisesModifier.Links(0).PerformClick()
                                dtPays = Lignes(inst, "SE_PaysDevise", "SELECT DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_DECIMALE, DEV_TAUX FROM PAYS, DEVISE WHERE PAYS.ID_DEVISE = DEVISE.ID_DEVISE")
                                ' The banks from the MT101 module, which shares them.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgMT101
                                m.nbcModulesFrame1.SelectedLink = m.nbi_Mt101Banques.Links(0)
                                Toolbar1.bbiBarreDOutilMT101BanquesNouveau.Links(0).PerformClick()
                                DataGrid1.gvFrame2MT101Banques.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilMT101BanquesModifier.Links(0).PerformClick()
                                intBanquesGrille = DataGrid1.gvFrame2MT101Banques.RowCount
                                dtBanque = Lignes(inst, "SE_VIRINTW", "SELECT BQE_NOM, BQE_CODEPAYS, BQE_AD1, BQE_AD2, BQE_BIC FROM BANQUE")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir le code ISO du pays.", r.Messages)
                    Assert.Contains("Cette devise existe déjà. Voulez-vous la modifier ?", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    Assert.Equal(3, intPays)
                    Assert.Equal({"JAPON", "JP", "YEN", "JPY", "0", "0.0065"}, dtPays.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) Convert.ToString(o, Globalization.CultureInfo.InvariantCulture)).ToArray())
                    Assert.Equal(2, intBanques)
                    Assert.Equal(1, intBanquesGrille)
                    Assert.Equal({"BANK OF TOKYO", "JP", "2 MARUNOUCHI", "CHIYODA TOKYO", "BOTKJPJTXXX"}, dtBanque.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                End Using
            End Sub)
    End Sub

    ''' <summary>The test's own countries and currencies in place of those the base ships with.</summary>
    Private Shared Sub SansPaysNiDevises(ByVal inst As Installation)
        Using cnx As OleDbConnection = Connexion(inst, "SE_PaysDevise"), cmd As OleDbCommand = cnx.CreateCommand()
            For Each strTable As String In {"PAYS", "DEVISE"}
                cmd.CommandText = "DELETE FROM " & strTable
                cmd.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ''' <summary>Japan and its yen, the United States and their dollar, as the countries and currencies screen writes them.</summary>
    Private Shared Sub PaysEtDevises(ByVal inst As Installation)
        SansPaysNiDevises(inst)
        Executer(inst, "SE_PaysDevise",
            "INSERT INTO DEVISE (ID_DEVISE, DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_BDF_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES (1, 'YEN', 'JPY', '', 0, 0.0061)",
            "INSERT INTO DEVISE (ID_DEVISE, DEV_INTITULE_DEVISE, DEV_ISO_DEVISE, DEV_BDF_DEVISE, DEV_DECIMALE, DEV_TAUX) VALUES (2, 'DOLLAR US', 'USD', '', 2, 0.92)",
            "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_BDF_PAYS, ID_DEVISE) VALUES ('JAPON', 'JP', '', 1)",
            "INSERT INTO PAYS (DEV_INTITULE_PAYS, DEV_ISO_PAYS, DEV_BDF_PAYS, ID_DEVISE) VALUES ('ETATS-UNIS', 'US', '', 2)")
    End Sub

    <Fact>
    Public Sub Beneficiaires_AdresseIncompleteRefusee_PuisNouveauModifieSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    PaysEtDevises(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intLignesApresSuppression As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormBeneficiaireInternational Then
                                Dim frm As FormBeneficiaireInternational = DirectCast(f, FormBeneficiaireInternational)
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    frm.cbosCodeBenef.Text = "TANAKA"
                                    frm.txtRaisonSociale.Text = "TANAKA TRADING"
                                    frm.cboCodePays.SelectedValue = "JP"
                                    ' The bank's country shapes the account boxes, so it comes before the account number.
                                    frm.cbosCompte.Text = "TOKYO GINZA"
                                    frm.cbosBanque.Text = "BANK OF TOKYO"
                                    frm.btnMontrerBanque.PerformClick()
                                    frm.cboCodePaysBanque.SelectedValue = "JP"
                                    frm.txtCodeBic.Text = "BOTKJPJTXXX"
                                    frm.radBBAN.Checked = True
                                    frm.txtBban0.Text = "1234567"
                                    ' Outside the European Economic Area, both address lines: refused, nothing written.
                                    frm.txtAdresse1.Text = "1-2 GINZA"
                                    frm.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count
                                    frm.txtAdresse2.Text = "104-0061 TOKYO"
                                Else
                                    frm.txtRaisonSociale.Text = "TANAKA TRADING CO"
                                End If
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the beneficiaries, clicks New, then modifies and deletes the one made.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesNouveau.Links(0).PerformClick()
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CODEPAYS, DOB_AGENCE, DOB_COMPTE, DOB_IBAN, DOB_TYPE, BQE_NOM, BQE_BIC, BQE_CODEPAYS, SOC_CODE " &
                                    "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, BANQUE, SOCIETE_BENEFICIAIRE WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " &
                                    "AND BANQUE.ID_BANQUE = DOMICILIATION_BENEFICIAIRE.ID_BANQUE AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF")
                                DataGrid1.gvFrame2VirIntBeneficiaires.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_CODE, BENEF_RS FROM BENEFICIAIRE")
                                Toolbar1.bsiBarreDOutilVirementInternationalBeneficiairesSupprimer.Links(0).PerformClick()
                                intLignesApresSuppression = DataGrid1.gvFrame2VirIntBeneficiaires.RowCount
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFormulaires)
                    Assert.Contains("Hors de l'Espace économique européen, les deux lignes d'adresse sont obligatoires.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The account number (type 2, not an IBAN) is kept in the account's IBAN column.
                    Assert.Equal({"TANAKA", "TANAKA TRADING", "1-2 GINZA", "104-0061 TOKYO", "JP", "TOKYO GINZA", "", "1234567", "2", "BANK OF TOKYO", "BOTKJPJTXXX", "JP", "1"},
                                 dtCree.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal("TANAKA TRADING CO", CStr(dtModifie.Rows.Cast(Of DataRow).Single()("BENEF_RS")))
                    Assert.Contains("Voulez-vous supprimer ce bénéficiaire ?", r.Messages)
                    Assert.Equal(0, intLignesApresSuppression)
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM BENEFICIAIRE").Rows.Count)
                    Assert.Equal(0, Lignes(inst, "SE_VIRINTW", "SELECT * FROM DOMICILIATION_BENEFICIAIRE").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub VirementsEnAttente_MontantVideRefuse_PuisNouveauEnDeviseModifieSupprime_GroupeEtVirementsGroupes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("VIRINT")
                    PaysEtDevises(inst)
                    BeneficiaireJaponais(inst)
                    Dim strErreur As String = Nothing
                    Dim intFormulaires As Integer = 0
                    Dim intApresRefus As Integer = -1
                    Dim dtCree As DataTable = Nothing, dtModifie As DataTable = Nothing
                    Dim intApresSuppression As Integer = -1
                    Dim strGroupe As String = Nothing
                    Dim intMembres As Integer = -1, intVirementsGroupes As Integer = -1
                    Dim objMontantGroupe As Object = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.VirementInternational = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then Return RepondreMessage(f)
                            If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormVirementInternational Then
                                Dim frm As FormVirementInternational = DirectCast(f, FormVirementInternational)
                                intFormulaires += 1
                                If intFormulaires = 1 Then
                                    ' The beneficiary chosen fills its account and bank; in yen, without an amount: refused.
                                    frm.cbosCodeBenef.SelectedValue = 1
                                    frm.cboDevise.SelectedValue = "JPY"
                                    frm.txtReference.Text = "FACT 17"
                                    frm.txtMotif1.Text = "FACTURE 17"
                                    frm.btnEnregistrer.PerformClick()
                                    intApresRefus = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                    frm.txtMontant.getTextbox().Text = "250000"
                                    frm.btnEnregistrer.PerformClick()
                                Else
                                    frm.txtMontant.getTextbox().Text = "180000"
                                    frm.btnEnregistrerModif.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f Is FormNouveauGroupe Then
                                DirectCast(f, FormNouveauGroupe).txtGroupe.Text = "FOURNIS"
                                DirectCast(f, FormNouveauGroupe).btnValider.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormBeneficiaireInternationalGroupe Then
                                ' The beneficiary's line of the group: amount, currency and reference in the grid, the motive in its box.
                                Dim frm As FormBeneficiaireInternationalGroupe = DirectCast(f, FormBeneficiaireInternationalGroupe)
                                frm.cbosCodeBenef.SelectedValue = 1
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_MONTANT", 40000)
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_DEVISE", "JPY")
                                frm.GridViewGroupe.SetRowCellValue(0, "BENEF_REF_OPE", "LOYER")
                                frm.txtMotif1.Text = "LOYER MARS"
                                frm.txtMotif1.Focus()
                                frm.btnEnregistrer.Focus()
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                ' A new waiting transfer, modified, then deleted.
                                m.nbcModulesFrame1.ActiveGroup = m.nbgVIRINT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntEnAttente.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteNouveau.Links(0).PerformClick()
                                dtCree = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT")
                                DataGrid1.gvFrame2VirIntEnAttente.FocusedRowHandle = 0
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteModifier.Links(0).PerformClick()
                                dtModifie = Lignes(inst, "SE_VIRINTW", "SELECT VIR_MONTANT FROM VIREMENT")
                                Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteSupprimer.Links(0).PerformClick()
                                intApresSuppression = Lignes(inst, "SE_VIRINTW", "SELECT * FROM VIREMENT").Rows.Count
                                ' A group, the beneficiary added to it, and the group's transfers.
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupesBenef.Links(0)
                                Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesNouveauGroupe.Links(0).PerformClick()
                                Toolbar1.bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAjouterAuGroupe.Links(0).PerformClick()
                                intMembres = DataGrid1.gvFrame2VirIntGroupeDeBenef.RowCount
                                m.nbcModulesFrame1.SelectedLink = m.nbi_VirIntGroupes.Links(0)
                                strGroupe = Recherche.cboselectionVirIntVirGroupesSelectionnezUnGroupe.Text
                                intVirementsGroupes = DataGrid1.gvFrame2VirIntVirGroupes.RowCount
                                If intVirementsGroupes > 0 Then objMontantGroupe = DataGrid1.gvFrame2VirIntVirGroupes.GetDataRow(0)("VIR_MONTANT")
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Veuillez saisir le montant.", r.Messages)
                    Assert.Equal(0, intApresRefus)
                    ' The beneficiary's name, address, account and bank copied on the transfer, in yen (no decimals).
                    Dim v As DataRow = dtCree.Rows.Cast(Of DataRow).Single()
                    Assert.Equal({"TANAKA", "TANAKA TRADING", "1-2 GINZA", "JP", "TOKYO GINZA", "1234567", "2", "BANK OF TOKYO", "BOTKJPJTXXX", "JPY", "0", "FACT 17", "FACTURE 17", "010", "14", "0", ""},
                                 {v("BENEF_CODE"), v("VIR_RS"), v("VIR_AD1"), v("VIR_BENEF_CODEPAYS"), v("VIR_AGENCE"), v("VIR_IBAN"), v("VIR_TYPE"), v("VIR_BQE_NOM"), v("VIR_BQE_BIC"), v("VIR_DEVISE"), v("VIR_NBDECIMALE"),
                                  v("VIR_REF_OPE"), v("VIR_MOTIF1"), v("VIR_ECO"), v("VIR_FRAIS"), v("VIR_MODE_REG"), v("REV_NUM")}.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(250000D, CDec(v("VIR_MONTANT")))
                    Assert.Equal(180000D, CDec(dtModifie.Rows.Cast(Of DataRow).Single()("VIR_MONTANT")))
                    Assert.Contains("Voulez-vous supprimer ce virement ?", r.Messages)
                    Assert.Equal(0, intApresSuppression)
                    Dim dtGroupe As DataTable = Lignes(inst, "SE_VIRINTW", "SELECT BENEF_REPERE, ID_BENEF, DOB_CODE, BENEF_MONTANT, BENEF_DEVISE, BENEF_REF_OPE, BENEF_MOTIF1 FROM REPERE_BENEFICIAIRE")
                    Assert.Equal({"FOURNIS", "1", "1", "40000", "JPY", "LOYER", "LOYER MARS"}, dtGroupe.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(o) o.ToString()).ToArray())
                    Assert.Equal(1, intMembres)
                    Assert.Equal("FOURNIS", strGroupe)
                    Assert.Equal(1, intVirementsGroupes)
                    Assert.Equal(40000D, CDec(objMontantGroupe))
                End Using
            End Sub)
    End Sub

End Class
