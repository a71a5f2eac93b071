' Drives the SE2005 conversion of two profiles, one of them lacking its required base, through the
' window's report, about and help buttons. The answer function reads the text of each print
' preview and closes it. It reads the about window's link and answers that window OK. It walks the
' conversion window through the steps held in strEtape, each step waiting for what the previous
' one produced. The assertions compare the two reports, look for the profile counts and the
' missing-base error, and check the about address and the help file path.
Imports ConvBasesSuiteEntreprise
Imports DevExpress.XtraPrinting.Preview

Public Class RapportEtAideTests

    <Fact>
    Public Sub Le_rapport_de_conversion_l_a_propos_et_l_aide_s_ouvrent_depuis_la_fenetre_de_conversion()
        Using inst As New Installation("COMPTA", "TRESO")
            ' Two profiles, the second on a folder without the required base.
            Dim strDonneesTreso As String = Path.Combine(inst.AncienneGamme, "Treso")
            ' The TRESO folder is created empty, so the report is expected to show BPSOCW missing
            ' there while COMPTA converts without error.
            Directory.CreateDirectory(strDonneesTreso)
            inst.ConfigAncienne(True, "COMPTA", inst.AnciennesDonnees, "TRESO", strDonneesTreso)
            inst.BaseAncienne("BPSOCW", "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM) VALUES (1, 'Dupont SA')")
            Dim rapports As New List(Of String)
            Dim strEtape As String = "rapport"
            Dim strAdresse As String = Nothing
            Dim strAide As String = Nothing

            Installation.LancerProgramme(Function(f)
                                             If TypeOf f Is PrintPreviewFormEx Then
                                                 rapports.Add(LireEtFermerApercu(f))
                                                 Return True
                                             ElseIf TypeOf f Is FormAPropos Then
                                                 strAdresse = Controle(f, "lbURLGroupe").Text
                                                 f.DialogResult = DialogResult.OK
                                                 Return True
                                             ElseIf TypeOf f Is FormConversionSE2005 Then
                                                 ' The conversion window is answered False at every
                                                 ' step but the last, so the same window keeps being
                                                 ' handed back; while a preview or the about window
                                                 ' is open on top of it, that window is answered
                                                 ' instead.
                                                 Select Case strEtape
                                                     Case "rapport"
                                                         ' The report shown at the end, then asked again.
                                                         If rapports.Count = 1 AndAlso Cliquer(f, "btnRapport") Then strEtape = "apropos"
                                                     Case "apropos"
                                                         If rapports.Count = 2 AndAlso Cliquer(f, "btnApropos") Then strEtape = "aide"
                                                     Case "aide"
                                                         ' strAdresse is set only once the about window has
                                                         ' been answered, so the help step waits for that.
                                                         If strAdresse IsNot Nothing AndAlso Cliquer(f, "btnAide") Then
                                                             ' HelpProvider1 is a non-public instance property,
                                                             ' read by reflection; its HelpNamespace is the help
                                                             ' file the button opens.
                                                             Dim objAide As HelpProvider = DirectCast(f.GetType().GetProperty("HelpProvider1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), HelpProvider)
                                                             strAide = objAide.HelpNamespace
                                                             Return Cliquer(f, "btnQuitter")
                                                         End If
                                                 End Select
                                             End If
                                             Return False
                                         End Function, "SE2005", inst.AncienneGamme, inst.NouvelleGamme)

            Assert.Equal(2, rapports.Count)
            ' The report opened again with btnRapport must be identical to the one shown at the
            ' end of the conversion.
            Assert.Equal(rapports(0), rapports(1))
            ' 2 profiles in all: COMPTA without error, TRESO with the missing BPSOCW error line.
            For Each strLigne As String In {"Profils traités : 2", "Sans erreur : 1", "Avec erreur(s) : 1", "Profil : COMPTA", "Profil : TRESO",
                                            "ERREUR      " & vbTab & "La base BPSOCW est obligatoire et absente du répertoire"}
                Assert.Contains(strLigne, rapports(0))
            Next
            Assert.Equal("http://www.client.example", strAdresse)
            Assert.Equal(inst.Programme & "\Suite_Entreprise.chm", strAide)
        End Using
    End Sub

End Class
