' Drives the SE2005 conversion through its command line: the mode, then the old range folder and
' the new range folder. Three cases are covered: a profile conversion with its printed report, a
' refusal when every target base already exists, and a folder converted once before. For the last,
' the earlier target is read back from RapportConversion.txt. Each test builds the old
' configuration and bases with Installation, runs the program to its end, then checks the Access
' bases, the report text and the messages gathered.
Imports ConvBasesSuiteEntreprise
Imports DevExpress.XtraPrinting.Preview

Public Class ConversionSE2005Tests

    <Fact>
    Public Sub Conversion_SE2005_des_profils_copie_les_tables_dans_les_nouvelles_bases_et_affiche_le_rapport()
        ' The new range gets a COMPTA profile next to _DEFAULT_. It matches the managed old
        ' profile declared below, whose data folder is AnciennesDonnees.
        Using inst As New Installation("COMPTA")
            inst.ConfigAncienne(True, "COMPTA", inst.AnciennesDonnees)
            inst.BasesSocieteEtReleve(inst.AnciennesDonnees)
            Dim strRapport As String = Nothing
            Dim strComptes As String = Nothing

            Installation.LancerProgramme(Function(f)
                                             ' The preview's report text is taken and the preview
                                             ' closed. The conversion form is answered only after
                                             ' that, because strRapport must be set first.
                                             If TypeOf f Is PrintPreviewFormEx Then
                                                 strRapport = LireEtFermerApercu(f)
                                                 Return True
                                             ElseIf TypeOf f Is FormConversionSE2005 AndAlso strRapport IsNot Nothing Then
                                                 ' Six counts in pairs for companies, statements and
                                                 ' entries. '2 2 1 1 1 1' matches the two companies,
                                                 ' one statement and one entry of
                                                 ' BasesSocieteEtReleve.
                                                 strComptes = String.Join(" ", {"txtSOCIETE1", "txtSOCIETE2", "txtREL1", "txtREL2", "txtECRITURE1", "txtECRITURE2"}.Select(Function(n) Controle(f, n).Text))
                                                 Return Cliquer(f, "btnQuitter")
                                             End If
                                             Return False
                                         End Function, "SE2005", inst.AncienneGamme, inst.NouvelleGamme)

            ' Counts read and written, shown by module.
            Assert.Equal("2 2 1 1 1 1", strComptes)
            ' SOC_CODEPAYS comes out as 'FR' though the old rows set no country, and the names
            ' come out upper-cased.
            Assert.Equal({"1 DUPONT SA FR", "2 MARTIN SARL FR"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_SOCW.accdb"), "SELECT SOC_CODE, SOC_NOM, SOC_CODEPAYS FROM SOCIETE ORDER BY SOC_CODE")))
            Assert.Equal({"1 1 VIREMENT RECU"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_RELW.accdb"), "SELECT ECR_NUM, REL_NUM, ECR_LIBELLE FROM ECRITURE")))
            ' The report of the profile, and the mark of the converted folder.
            Assert.Contains("Profil : COMPTA", strRapport)
            Assert.Contains("Conversion de la base SOCIETE : OK", strRapport)
            Assert.DoesNotContain("ERREUR", strRapport)
            ' The old data folder's RapportConversion.txt holds the target folder between
            ' semicolons. The last test writes the same layout by hand.
            Assert.Contains(";" & inst.NouvellesDonnees & ";", File.ReadAllText(Path.Combine(inst.AnciennesDonnees, "RapportConversion.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub Conversion_SE2005_deja_effectuee_est_refusee_avec_le_message_du_programme()
        Using inst As New Installation()
            inst.ConfigAncienne(False)
            ' The data outside <SE2005>\DONNEES, and every base of the target already there.
            Dim strAnciennes As String = Path.Combine(inst.AncienneGamme, "Bases")
            Dim strCibles As String = Path.Combine(inst.NouvelleGamme, "Bases")
            ' CheminDonnees points at the Bases folder, and the old bases are then made there.
            File.WriteAllLines(Path.Combine(inst.AncienneGamme, "bpeuro.ini"), {"[GENERAL]", "CheminDonnees=" & strAnciennes})
            inst.BasesSocieteEtReleve(strAnciennes)
            Directory.CreateDirectory(strCibles)
            For Each strBase As String In Installation.BasesCibles
                ' Empty files are enough to stand as existing target bases.
                File.WriteAllBytes(Path.Combine(strCibles, strBase & ".accdb"), New Byte() {})
            Next
            Dim fenetres As New List(Of String)

            Dim rep As Repondeur = Installation.LancerProgramme(Function(f)
                                                                     fenetres.Add(f.GetType().Name)
                                                                     f.DialogResult = If(TypeOf f Is FormAccueilConvBases, DialogResult.Cancel, DialogResult.OK)
                                                                     Return True
                                                                 End Function, "SE2005", inst.AncienneGamme, inst.NouvelleGamme)

            ' The message is matched character for character, with the target folder inside it.
            Assert.Equal({"Il existe déjà des bases dans le dossier : " & strCibles & vbCrLf & "La conversion à déjà été effectuée, elle n'est donc pas nécessaire."}, rep.Messages)
            Assert.Equal({"MessageBoxForm", "FormAccueilConvBases"}, fenetres)
            ' The distinct lengths collapse to the single value 0 only if every target file is
            ' still empty, so nothing was written over them.
            Assert.Equal({0L}, Installation.BasesCibles.Select(Function(b) New FileInfo(Path.Combine(strCibles, b & ".accdb")).Length).Distinct())
        End Using
    End Sub

    <Fact>
    Public Sub Un_dossier_deja_migre_fait_confirmer_les_repertoires_repris_du_rapport_de_conversion()
        Using inst As New Installation()
            inst.ConfigAncienne(False)
            inst.BaseAncienne("BPSOCW", "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM) VALUES (1, 'Dupont SA')")
            ' The mark left by an earlier conversion of this folder, towards another folder.
            Dim strAutresDonnees As String = Path.Combine(inst.NouvelleGamme, "Donnees2")
            ' Fields are split on ';': date, time, computer, old folder, new folder, then R1, R2,
            ' A1, A2. The dialog proposes the fourth, fifth, seventh and ninth fields.
            File.WriteAllText(Path.Combine(inst.AnciennesDonnees, "RapportConversion.txt"), String.Join(";", {"01/02/2009", "10:00", "POSTE1", inst.AnciennesDonnees, strAutresDonnees, "R1", "R2", "A1", "A2"}))
            Dim strRepertoiresProposes As String = Nothing

            Dim rep As Repondeur = Installation.LancerProgramme(Function(f)
                                                                     ' Windows that Repondeur.EstMessage accepts are
                                                                     ' answered Yes. The directory form is read and then
                                                                     ' validated. The conversion form is quit once its
                                                                     ' button can be clicked.
                                                                     If Repondeur.EstMessage(f) Then
                                                                         f.DialogResult = DialogResult.Yes
                                                                         Return True
                                                                     ElseIf TypeOf f Is FormDemandeRepertoire Then
                                                                         strRepertoiresProposes = String.Join(" ", {"txtCheminDonneesSE2005", "txtCheminDonneesSEv2", "txtCheminRemisesSEv2", "txtCheminAfbSEv2"}.Select(Function(n) Controle(f, n).Text))
                                                                         Return Cliquer(f, "btnValider")
                                                                     End If
                                                                     Return TypeOf f Is FormConversionSE2005 AndAlso Cliquer(f, "btnQuitter")
                                                                 End Function, "SE2005", inst.AncienneGamme, inst.NouvelleGamme)

            ' One message is expected, and its start quotes the date, time and computer from the
            ' mark file.
            Assert.StartsWith(" La conversion automatique à été interrompue car  le 01/02/2009 à 10:00, " & vbCrLf & " l'ordinateur POSTE1", Assert.Single(rep.Messages))
            Assert.Equal(inst.AnciennesDonnees & " " & strAutresDonnees & " R2 A2", strRepertoiresProposes)
            ' The bases go to the folder confirmed.
            Assert.Equal({"1 DUPONT SA"}, Valeurs(Installation.Lire(Path.Combine(strAutresDonnees, "SE_SOCW.accdb"), "SELECT SOC_CODE, SOC_NOM FROM SOCIETE")))
            ' The bases went to Donnees2, so the default new data folder was never created.
            Assert.False(Directory.Exists(inst.NouvellesDonnees))
        End Using
    End Sub

End Class
