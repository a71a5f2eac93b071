' Checks that converting the old bases with the SE2005 argument merges the European transfer base
' into the international one only when the user answers Yes to the merge question. BasesAFusionner
' seeds the old installation. Convertir launches the program and answers its windows. Each test
' then reads the converted bases to check the result. The merge question must be the only message
' box met. With No, the European base keeps version 1, so its rows are still waiting for a later
' conversion.
Imports ConvBasesSuiteEntreprise

Public Class MiseAJourBasesTests

    Private Const QUESTION_FUSION As String = "Le logiciel effectue la fusion des données des modules Virement Européen et Virement International."

    ''' <summary>
    ''' A European transfer base still at version 1 and an international one at its last version,
    ''' both holding a beneficiary.
    ''' </summary>
    Private Shared Sub BasesAFusionner(ByVal inst As Installation)
        inst.ConfigAncienne(False)
        inst.BaseAncienne("BPSOCW", "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM) VALUES (1, 'Dupont SA')")
        ' The UPDATE puts the European base at version 1, the state both tests start from; the
        ' international base keeps the version it was created with.
        inst.BaseAncienne("BPVIREURW", "UPDATE VERSION SET NUM_VERSION = 1",
            "INSERT INTO BANQUE (ID_BANQUE, BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES (1, 'DE', 'Bank Beispiel', 'BEISDEFF')",
            "INSERT INTO BENEFICIAIRE (ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_CODEPAYS) VALUES (1, 'B1', 'Muller GmbH', 'DE')")
        inst.BaseAncienne("BPVIRINTW",
            "INSERT INTO BENEFICIAIRE (ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_CODEPAYS) VALUES (1, 'B1', 'Smith Ltd', 'GB')")
    End Sub

    ''' <summary>
    ''' Every message box gets the given answer and is then left alone. The conversion window is
    ''' closed with btnQuitter. Any other window, or a failed click, is answered False, so it is
    ''' handed back at a later tick of the Repondeur.
    ''' </summary>
    Private Shared Function Convertir(ByVal inst As Installation, ByVal reponseFusion As DialogResult) As Repondeur
        Return Installation.LancerProgramme(Function(f)
                                                If Repondeur.EstMessage(f) Then
                                                    f.DialogResult = reponseFusion
                                                    Return True
                                                End If
                                                Return TypeOf f Is FormConversionSE2005 AndAlso Cliquer(f, "btnQuitter")
                                            End Function, "SE2005", inst.AncienneGamme, inst.NouvelleGamme)
    End Function

    <Fact>
    Public Sub Mise_a_jour_des_bases_SE2005_fusionne_les_virements_europeens_dans_les_internationaux()
        Using inst As New Installation()
            BasesAFusionner(inst)

            Dim rep As Repondeur = Convertir(inst, DialogResult.Yes)

            ' Assert.Single fails if any other message box was met, and the one met must open with
            ' the merge question.
            Assert.StartsWith(QUESTION_FUSION, Assert.Single(rep.Messages))
            ' The European rows join the international ones, their keys moved by 10000.
            Assert.Equal({"1 SMITH LTD", "10001 MULLER GMBH"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_VIRINTW.accdb"), "SELECT ID_BENEF, BENEF_RS FROM BENEFICIAIRE ORDER BY ID_BENEF")))
            ' The bank gets the same shift as the beneficiary: European bank 1 becomes 1 + 10000 =
            ' 10001.
            Assert.Equal({"10001 BEISDEFF"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_VIRINTW.accdb"), "SELECT ID_BANQUE, BQE_BIC FROM BANQUE")))
            ' Version 2 marks the European base as merged, where the refusal test leaves it at 1.
            Assert.Equal({"2"}, Valeurs(Installation.Lire(Path.Combine(inst.AnciennesDonnees, "BPVIREURW.mdb"), "SELECT NUM_VERSION FROM VERSION")))
        End Using
    End Sub

    <Fact>
    Public Sub Sans_accord_de_l_utilisateur_les_virements_europeens_ne_sont_pas_fusionnes()
        Using inst As New Installation()
            BasesAFusionner(inst)

            Dim rep As Repondeur = Convertir(inst, DialogResult.No)

            Assert.StartsWith(QUESTION_FUSION, Assert.Single(rep.Messages))
            ' With No, only the international beneficiary is there: the European one was not
            ' copied.
            Assert.Equal({"1 SMITH LTD"}, Valeurs(Installation.Lire(Path.Combine(inst.NouvellesDonnees, "SE_VIRINTW.accdb"), "SELECT ID_BENEF, BENEF_RS FROM BENEFICIAIRE")))
            ' Still to merge at the next conversion.
            Assert.Equal({"1"}, Valeurs(Installation.Lire(Path.Combine(inst.AnciennesDonnees, "BPVIREURW.mdb"), "SELECT NUM_VERSION FROM VERSION")))
        End Using
    End Sub

End Class
