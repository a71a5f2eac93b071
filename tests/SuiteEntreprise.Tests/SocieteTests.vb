''' <summary>The company module: a new company, then its bank account, through the toolbar's New.</summary>
Public Class SocieteTests

    <Fact>
    Public Sub NouvelleSociete_PuisNouveauCompteBancaire_EnregistrentSocieteEtDomiciliation()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intSocietes, intComptes As Integer
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Virement = True
                            modules.SEPACreditTransfert = True
                        End Sub,
                        Function(f)
                            ' 6206 (services added to the account, prepare the bank server?) and the like: No.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.No : Return True
                            If TypeOf f Is FormSociete Then
                                Dim frm As FormSociete = DirectCast(f, FormSociete)
                                intSocietes += 1
                                frm.txtRaisonSociale.Text = "DUPONT ET FILS"
                                frm.txtAdresse1.Text = "12 RUE DES LILAS"
                                frm.txtnumCodePostal.Text = "75011"
                                frm.txtVille.Text = "PARIS"
                                frm.txtNumeroSiret.Text = "73282932000074"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCompte Then
                                Dim frm As FormCompte = DirectCast(f, FormCompte)
                                intComptes += 1
                                frm.txtIntitule.Text = "COMPTE COURANT"
                                frm.txtAgence.Text = "PARIS BASTILLE"
                                ' A SEPA credit transfer account: the IBAN is typed, the bank codes come from it.
                                frm.chkSCT.Checked = True
                                frm.txtNomFichier.Text = "SCT01"
                                Dim i As Integer = 0
                                For Each t As Control In {frm.txtIban1, frm.txtIban2, frm.txtIban3, frm.txtIban4, frm.txtIban5, frm.txtIban6, frm.txtIban7, frm.txtIban8}
                                    t.Text = {"FR", "76", "3000", "4001", "2300", "0123", "4567", "843"}(i)
                                    i += 1
                                Next
                                frm.txtCodeBIC.Text = "BNPAFRPPXXX"
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the company module, clicks New, then opens the bank accounts and clicks New.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                                Toolbar1.bbiBarreDOutilSocieteSocieteNouveau.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SOCComptesBancaires.Links(0)
                                Assert.Equal(ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, General.gstrNoeudSelectionne)
                                Toolbar1.bbiBarreDOutilSocieteComptesBancairesNouveau.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(1, intSocietes)
                    Assert.Equal(1, intComptes)

                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                        cnx.Open()
                        Dim societes As New DataTable
                        Using da As New OleDbDataAdapter("SELECT SOC_CODE, SOC_NOM, SOC_VILLE, SOC_SIRET FROM SOCIETE WHERE SOC_NOM = 'DUPONT ET FILS'", cnx)
                            da.Fill(societes)
                        End Using
                        Assert.Equal(1, societes.Rows.Count)
                        Assert.Equal("73282932000074", CStr(societes.Rows(0)("SOC_SIRET")))
                        Dim comptes As New DataTable
                        Using da As New OleDbDataAdapter("SELECT DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_BIC, DOS_DEVISE FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & CInt(societes.Rows(0)("SOC_CODE")), cnx)
                            da.Fill(comptes)
                        End Using
                        Assert.Equal(1, comptes.Rows.Count)
                        Assert.Equal("COMPTE COURANT", CStr(comptes.Rows(0)("DOS_INTITULE")))
                        Assert.Equal("30004", CStr(comptes.Rows(0)("DOS_CB")))
                        Assert.Equal("00012345678", CStr(comptes.Rows(0)("DOS_COMPTE")))
                        Assert.Equal("43", CStr(comptes.Rows(0)("DOS_CLERIB")))
                        Assert.Equal("FR7630004001230001234567843", CStr(comptes.Rows(0)("DOS_IBAN")))
                        Assert.Equal("BNPAFRPPXXX", CStr(comptes.Rows(0)("DOS_BIC")))
                        Assert.Equal("EUR", CStr(comptes.Rows(0)("DOS_DEVISE")))
                    End Using
                End Using
            End Sub)
    End Sub

End Class
