' Runs the conversion program to its end through Installation.LancerProgramme, answering each
' window it opens from a callback. It checks the GEE path twice: a normal conversion of a small
' old data folder, and a refusal when the BPSOCW base is missing. The callback returns True once
' it has acted on a window. The asserts then read the converted Access bases, the files left in
' the target folder and the messages gathered by the Repondeur.
Imports ConvBasesSuiteEntreprise
Imports DevExpress.XtraEditors

Public Class ConversionGEETests

    <Fact>
    Public Sub Conversion_GEE_choisie_dans_la_fenetre_d_accueil_convertit_les_repertoires_choisis()
        Using inst As New Installation()
            inst.BasesSocieteEtReleve(inst.AnciennesDonnees)
            Dim strComptes As String = Nothing

            ' No arguments are given, so the GEE choice and both folders come from the welcome
            ' form. The conversion form is answered only once btnQuitter is enabled, and that is
            ' when its counts are read.
            Installation.LancerProgramme(Function(f)
                                             If TypeOf f Is FormAccueilConvBases Then
                                                 DirectCast(Controle(f, "rbGEE"), RadioButton).Checked = True
                                                 Controle(f, "meCheminDonneesAConvertir").Text = inst.AnciennesDonnees
                                                 Controle(f, "meCheminDonneesCibles").Text = inst.NouvellesDonnees
                                                 Return Cliquer(f, "btnValider")
                                             ElseIf TypeOf f Is FormConversionGEE AndAlso Controle(f, "btnQuitter").Enabled Then
                                                 ' Joined by spaces, the counts read '2 2 1 1'. These
                                                 ' are the two companies and the one domiciliation of
                                                 ' BasesSocieteEtReleve, each counted twice.
                                                 strComptes = String.Join(" ", {"txtSOCIETE1", "txtSOCIETE2", "txtDOM_SOCIETE1", "txtDOM_SOCIETE2", "lblTacheEffectuee"}.Select(Function(n) Controle(f, n).Text))
                                                 Return Cliquer(f, "btnQuitter")
                                             End If
                                             Return False
                                         End Function)

            Assert.Equal("2 2 1 1 Conversion terminée.", strComptes)
            Assert.Equal({"1 DUPONT SA", "2 MARTIN SARL"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_SOCW.accdb"), "SELECT SOC_CODE, SOC_NOM FROM SOCIETE ORDER BY SOC_CODE")))
            Assert.Equal({"1 1000.5"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_RELW.accdb"), "SELECT REL_NUM, REL_SOLDE_DEBUT FROM RELEVE")))
            ' The work copies are gone; only the new bases stay.
            Assert.Equal({"SE_ETEW.accdb", "SE_PREW.accdb", "SE_PtfW.accdb", "SE_RELW.accdb", "SE_SOCW.accdb", "SE_VIRW.accdb"}, Directory.GetFiles(inst.NouvellesDonnees).Select(Function(c) Path.GetFileName(c)).OrderBy(Function(n) n, StringComparer.Ordinal))
        End Using
    End Sub

    <Fact>
    Public Sub Conversion_GEE_sans_la_base_BPSOCW_est_impossible()
        Using inst As New Installation()
            inst.BaseAncienne("BPRELW")
            Dim fenetres As New List(Of String)

            Dim rep As Repondeur = Installation.LancerProgramme(Function(f)
                                                                     fenetres.Add(f.GetType().Name)
                                                                     ' Cancel closes the welcome form and OK answers any
                                                                     ' other window. The refusal message comes first, so
                                                                     ' the program stops before the target data folder is
                                                                     ' created.
                                                                     f.DialogResult = If(TypeOf f Is FormAccueilConvBases, DialogResult.Cancel, DialogResult.OK)
                                                                     Return True
                                                                 End Function, "GEE", inst.AnciennesDonnees, inst.NouvellesDonnees)

            ' The message is matched exactly, with a CR LF followed by a lone LF.
            Assert.Equal({"La base BPSOCW est obligatoire et absente du répertoire " & inst.AnciennesDonnees & "." & vbCrLf & vbLf & "La conversion va être interrompue."}, rep.Messages)
            Assert.Equal({"MessageBoxForm", "FormAccueilConvBases"}, fenetres)
            Assert.False(Directory.Exists(inst.NouvellesDonnees))
        End Using
    End Sub

End Class
