' Checks the TurboDLL.General helpers the suite relies on, in three groups. The first covers pure
' formatting, date, identifier and translation rules. The second covers rules that read and write
' the bases of a fresh data folder. The third covers the home page file fetched from a local
' update server and used only while its signature holds. Several tests change process-wide state
' (thread culture, language, the language administration flag, an INI file, files beside the
' assembly) and undo it in a Finally block, since other tests in the same process would otherwise
' see it.
Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms

''' <summary>The rules of TurboDLL.General that the screens and jobs of the suite (010) rest on.</summary>
Public Class GeneralTests

    <Fact>
    Public Sub FormaterMontant_MontantEnFrancais_MilliersGroupesEtReluParCDbl()
        ' The thread culture is switched to French for the test and put back in the Finally block,
        ' because CStr, CDbl and FormaterMontant all follow it.
        Dim cultureAvant As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            ' As the grids give it: CStr of a Double, in the culture of the workstation.
            Dim strMontant As String = General.FormaterMontant(CStr(1234.5), 2)

            ' Depending on the runtime's culture data, French groups thousands with a no-break
            ' space (U+00A0) or a narrow no-break space (U+202F); both become plain spaces so the
            ' check holds on either.
            Assert.Equal("1 234,50", strMontant.Replace(ChrW(160), " ").Replace(ChrW(8239), " "))
            ' DataGrid1.DatagridRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE_DETAILLE and XR_REL_Quota add to the displayed amounts after reading them back.
            Assert.Equal(1234.5, CDbl(strMontant))
            ' A Decimal argument is formatted the same way, with the minus sign in front of the
            ' grouped digits.
            Assert.Equal("-1 234,50", General.FormaterMontant(-1234.5D, 2).Replace(ChrW(160), " ").Replace(ChrW(8239), " "))
            ' A DBNull amount formats as zero with the requested decimals instead of failing.
            Assert.Equal("0,00", General.FormaterMontant(DBNull.Value, 2))
            ' With no decimals 15.2 becomes 15, the fraction dropped.
            Assert.Equal("15", General.FormaterMontant(15.2, 0))
        Finally
            Thread.CurrentThread.CurrentCulture = cultureAvant
        End Try
    End Sub

    ''' <summary>
    ''' The mask has as many digit places as digits before the decimal point, the last a 0 and the
    ''' others #, grouped by three: 10 gives #,###,###,##0 and 4 gives #,##0. A length of 31 leaves
    ''' no integer part, only the decimals, and every mask ends with a semicolon.
    ''' </summary>
    <Theory>
    <InlineData(10, 2, "#,###,###,##0.00;")>
    <InlineData(4, 2, "#,##0.00;")>
    <InlineData(10, 0, "#,###,###,##0;")>
    <InlineData(31, 2, ".00;")>
    Public Sub setEditMaskMontant_LongueursDesGrilles_MasqueDesMontants(ByVal intAvantVirgule As Integer, ByVal intDecimales As Integer, ByVal strMasque As String)
        Assert.Equal(strMasque, General.setEditMaskMontant(intAvantVirgule, intDecimales))
    End Sub

    <Fact>
    Public Sub CodeCrypteToBoolean_DroitsDuProfilDansConfigXML()
        ' The encrypted oui reads as True; an encrypted non reads as False even with True passed
        ' as the fallback, so the fallback applies only when there is no value.
        Assert.True(General.CodeCrypteToBoolean(General.Crypter("oui")))
        Assert.False(General.CodeCrypteToBoolean(General.Crypter("non"), True))
        ' A right missing from an old Config.XML takes the value the caller gives.
        Assert.True(General.CodeCrypteToBoolean(Nothing, True))
        ' BooleanToCodeCrypte(True) yields exactly what Crypter gives for oui, so rights written
        ' and read back agree.
        Assert.Equal(General.Crypter("oui"), General.BooleanToCodeCrypte(True))
    End Sub

    ''' <summary>
    ''' An identifier is refused when it starts or ends with a slash or holds two slashes in a row;
    ''' a single inner slash is accepted, and so is the empty string.
    ''' </summary>
    <Theory>
    <InlineData("/REF2024", True)>
    <InlineData("REF2024/", True)>
    <InlineData("REF//2024", True)>
    <InlineData("REF/2024", False)>
    <InlineData("", False)>
    Public Sub isIdentifiantInvalide_ReglesSEPAdesIdentifiants(ByVal strIdentifiant As String, ByVal blnInvalide As Boolean)
        Assert.Equal(blnInvalide, General.isIdentifiantInvalide(strIdentifiant))
    End Sub

    <Fact>
    Public Sub DecalageDateJourOuvre_SautDuWeekEnd()
        ' 15 March 2024 is a Friday: one working day on is Monday, 3 days away, and one working
        ' day back from that Monday is 3 days back. From the Saturday the next working day is 2
        ' days off; from the Friday itself it is 0.
        Dim dtVendredi As New Date(2024, 3, 15)
        Assert.Equal(3, General.DecalageDateJourOuvre(dtVendredi, 1))
        Assert.Equal(-3, General.DecalageDateJourOuvre(dtVendredi.AddDays(3), -1))
        Assert.Equal(2, General.DecalageProchaineDateOuvree(dtVendredi.AddDays(1)))
        Assert.Equal(0, General.DecalageProchaineDateOuvree(dtVendredi))
    End Sub

    <Fact>
    Public Sub ForcerFraisPaysEEE_FraisPartagesDansLEspaceEconomiqueEuropeen()
        ' The charge code 13 becomes 14 when both countries are in the European Economic Area,
        ' France and Germany here; with the United States it is left as given.
        Assert.Equal("14", General.ForcerFraisPaysEEE("13", "FR", "DE"))
        Assert.Equal("13", General.ForcerFraisPaysEEE("13", "FR", "US"))
    End Sub

    <Fact>
    Public Sub GeneralRechercherControlATraduire_TextesFixesTraduitsSaisiesGardees()
        ' The dictionary file is written beside the TurboDLL assembly under a name holding ENG,
        ' the language set just below, with two French texts and their translations.
        Dim strDico As String = Path.Combine(Path.GetDirectoryName(GetType(General).Assembly.Location), "Dico_ENG.DICO")
        File.WriteAllText(strDico, "<DICO_SE><DICO><TEXT_FR>Montant</TEXT_FR><TEXT_TRADUIT>Amount</TEXT_TRADUIT></DICO>" &
                                   "<DICO><TEXT_FR>Fermer</TEXT_FR><TEXT_TRADUIT>Close</TEXT_TRADUIT></DICO></DICO_SE>")
        General.gstrLangueUtilisee = "ENG"
        Try
            ' Rebuilt after the language change so the dictionary holds the ENG texts.
            General.GeneralConstruireDictionnaire()
            Using frm As New Form With {.Text = "Montant"}
                Dim lblMontant As New Label With {.Text = "Montant"}
                Dim txtMontant As New TextBox With {.Text = "Montant"}
                ' Same text as the first label, but its PASTRADUIRE tag must keep it out of the
                ' translation.
                Dim lblCode As New Label With {.Text = "Montant", .Tag = "PASTRADUIRE"}
                Dim btnFermer As New Button With {.Text = "Fermer"}
                Dim menu As New ContextMenuStrip()
                menu.Items.Add("Fermer")
                frm.Controls.AddRange({lblMontant, txtMontant, lblCode, btnFermer})
                frm.ContextMenuStrip = menu

                ' While language administration is on, the pass leaves the texts in French.
                General.gblnAdministrationDesLanguesEnCours = True
                General.GeneralRechercherControlATraduire(frm)
                Assert.Equal("Montant", lblMontant.Text)

                General.gblnAdministrationDesLanguesEnCours = False
                General.GeneralRechercherControlATraduire(frm)
                ' The form title, the label, the button and the context menu item are translated;
                ' the text box content and the tagged label keep their French text.
                Assert.Equal({"Amount", "Amount", "Montant", "Montant", "Close", "Close"},
                             {frm.Text, lblMontant.Text, txtMontant.Text, lblCode.Text, btnFermer.Text, menu.Items(0).Text})
            End Using
        Finally
            ' The global language state is restored and the dictionary rebuilt without the file,
            ' so later tests see French again.
            General.gblnAdministrationDesLanguesEnCours = False
            General.gstrLangueUtilisee = "FRA"
            File.Delete(strDico)
            General.GeneralConstruireDictionnaire()
        End Try
    End Sub

    <Fact>
    Public Sub IsPSRProtocolaireSEPAmail_StatutDUneDemandeDeReglementSEPAmail()
        Dim strFichier As String = Path.Combine(Path.GetTempPath(), "PSR." & Guid.NewGuid().ToString("N") & ".xml")
        Dim strModele As String = "<Document xmlns='urn:iso:std:iso:20022:tech:xsd:pain.002.001.03'><CstmrPmtStsRpt><GrpHdr><MsgId>PSR1</MsgId></GrpHdr>" &
                                  "<OrgnlGrpInfAndSts><OrgnlMsgId>MSV42</OrgnlMsgId><OrgnlMsgNmId>{0}</OrgnlMsgNmId><GrpSts>ACCP</GrpSts></OrgnlGrpInfAndSts></CstmrPmtStsRpt></Document>"
        Try
            Dim doc As pain_002_001_03.Document = Nothing
            ' The report names pain.013.001.01 as its original message, which makes it a SEPAmail
            ' status report, and doc comes back filled.
            File.WriteAllText(strFichier, String.Format(strModele, "pain.013.001.01"))
            Assert.True(General.IsPSRProtocolaireSEPAmail(strFichier, doc))
            Assert.Equal("MSV42", doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId)

            ' The bank's report on a transfer file is no SEPAmail one.
            File.WriteAllText(strFichier, String.Format(strModele, "pain.001.001.03"))
            ' With pain.001.001.03 as the original message the check answers False and sets doc
            ' back to Nothing, though the first call had filled it.
            Assert.False(General.IsPSRProtocolaireSEPAmail(strFichier, doc, Nothing, ""))
            Assert.Null(doc)
        Finally
            File.Delete(strFichier)
        End Try
    End Sub

End Class

''' <summary>The rules of TurboDLL.General that read and write the bases of a data folder.</summary>
Public Class GeneralBasesTests
    Inherits DossierDeDonnees

    <Fact>
    Public Sub Chaine_ParametresDiversDuModule_EcritsEtRelusDansPARAM_DIVERS()
        ' The chain is tied to the PARAM_DIVERS table of the statement module; each Add, change
        ' and Remove reaches the base at once, as a second instance reading the same table shows.
        Dim chaine As New General.Chaine(ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        Assert.False(chaine.IsClePresente("REPOSITIONNEMENT_A_J"))
        chaine.Add("REPOSITIONNEMENT_A_J", "0")
        ' Setting a key that was never added adds it, as the read-back of
        ' PROFONDEUR_ANALYSE_ECRITURE shows.
        chaine.Chaine("PROFONDEUR_ANALYSE_ECRITURE") = "30"
        chaine.Chaine("REPOSITIONNEMENT_A_J") = "1"

        Dim relue As New General.Chaine(ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        Assert.Equal("1", relue.GetValeur("REPOSITIONNEMENT_A_J"))
        Assert.Equal("30", relue.GetValeur("PROFONDEUR_ANALYSE_ECRITURE"))
        ' Both keys live in a single row, the whole chain stored as one value.
        Assert.Equal(1, CInt(RecupererDonneesBase("SELECT COUNT(*) FROM PARAM_DIVERS", ListeModule.ModuleReleve.BDD).Rows(0)(0)))

        relue.Remove("PROFONDEUR_ANALYSE_ECRITURE")
        Assert.False(New General.Chaine(ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True).IsClePresente("PROFONDEUR_ANALYSE_ECRITURE"))
        ' A chain that is no property of the module is written by its caller (ToString).
        Dim chaineOperation As New General.Chaine()
        chaineOperation.Add("PRIORITY", "NORMAL")
        chaineOperation.Add("SIGN", "FALSE")
        Assert.Equal("PRIORITY=NORMAL;SIGN=FALSE", chaineOperation.ToString())
        Assert.Equal("FALSE", General.stringToHashTable(chaineOperation.ToString())("SIGN"))
    End Sub

    <Fact>
    Public Sub GetDosCodeFromBBAN_CompteDeLaSocieteParSonIbanOuSonRib()
        ' The IBAN is FR76 followed by the BBAN made of bank, branch, account and key, so the
        ' account can be found from either form.
        ExecuterRequete("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_DEVISE) VALUES (1, 'Compte courant', 'Banque A', '30002', '00550', '0000157845Z', '02', 'FR7630002005500000157845Z02', 'EUR')", ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing)

        Assert.Equal("1", General.GetDosCodeFromBBAN("30002005500000157845Z02", "EUR"))
        ' The IBAN with spaces still matches, with no currency given; a currency other than the
        ' account's gives Nothing.
        Assert.Equal("1", General.GetDosCodeFromBBAN("FR76 3000 2005 5000 0015 7845 Z02"))
        Assert.Null(General.GetDosCodeFromBBAN("30002005500000157845Z02", "USD"))
        ' The account label and the bank name are found from the same BBAN.
        Assert.Equal("Compte courant", General.GetIntituleCompteFromRib("30002005500000157845Z02"))
        Assert.Equal("Banque A", General.GetBanqueFromRIB("30002005500000157845Z02", True))
    End Sub

End Class

''' <summary>The home page data that the suite fetches from the update server (the stand-in on 127.0.0.1).</summary>
Public Class AcceuilTests

    <Fact>
    Public Sub recupAccueilXml_DonneesDuServeurUtiliseesSeulementSiSignatureIntacte()
        Dim strDossierServeur As String = Path.Combine(Path.GetTempPath(), "Accueil." & Guid.NewGuid().ToString("N"))
        Dim strAccueilProgrammes As String = Path.Combine(Path.GetDirectoryName(GetType(General).Assembly.Location), "accueil.XML")
        ' Port 0 lets the server take a free port; its address is then written into the INI file
        ' the suite reads for the update server.
        Using serveur As New ServeurTurboUpdate.Serveur(0, strDossierServeur)
            serveur.Demarrer()
            Dim strAccueilServeur As String = Path.Combine(strDossierServeur, "accueil.XML")
            File.WriteAllText(strAccueilServeur, "<?xml version=""1.0"" encoding=""utf-8""?><ACCUEIL><NB_MANDATS>50</NB_MANDATS>" &
                                                 "<MAJ_BANCAIRES>1</MAJ_BANCAIRES><MAJ_CORRESPONDANCES_SEPA>0</MAJ_CORRESPONDANCES_SEPA></ACCUEIL>")
            ' The file is signed under its ACCUEIL element once its contents are final, so any
            ' later change breaks the signature.
            GestionFichierXML.HashageConfigXML.GestionFichierXMLAjoutHashingXML(strAccueilServeur, "ACCUEIL")
            File.WriteAllLines(GestionDesFichiersIni.gstrPathRalreRexIni, {"[INTERNET]", "ServeurTurboUpdate=" & serveur.Adresse})
            Try
                Dim blnReussite, blnMAJBancaires, blnMAJCorrespondancesSEPA As Boolean
                ' recupAccueilXml fills its three ByRef flags from the downloaded file:
                ' MAJ_BANCAIRES 1 gives True, MAJ_CORRESPONDANCES_SEPA 0 gives False, and
                ' NB_MANDATS becomes the mandate limit.
                Acceuil.recupAccueilXml(blnReussite, blnMAJBancaires, blnMAJCorrespondancesSEPA)
                Assert.True(blnReussite)
                Assert.True(blnMAJBancaires)
                Assert.False(blnMAJCorrespondancesSEPA)
                Assert.Equal(50, Acceuil.GetLimiteMandat())

                ' The file changed after the server signed it: its contents must not be used.
                File.WriteAllText(strAccueilServeur, File.ReadAllText(strAccueilServeur).Replace(">50<", ">5000<"))
                ' With the signature broken the call reports failure, and the flags come back
                ' False instead of keeping their earlier values.
                Acceuil.recupAccueilXml(blnReussite, blnMAJBancaires, blnMAJCorrespondancesSEPA)
                Assert.False(blnReussite)
                Assert.False(blnMAJBancaires)
            Finally
                ' The INI file, the accueil.XML beside the assembly and the server folder are
                ' removed so no later test picks up this server.
                File.Delete(GestionDesFichiersIni.gstrPathRalreRexIni)
                File.Delete(strAccueilProgrammes)
                Directory.Delete(strDossierServeur, True)
            End Try
        End Using
    End Sub

End Class
