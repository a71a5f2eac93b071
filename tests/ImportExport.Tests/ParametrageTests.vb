''' <summary>Job 8: the settings (FormParametrage) and the list of updates (FormListeMAJ), from FormExport.</summary>
Public Class ParametrageTests

    <Fact>
    Public Sub Parametrage_RIBNonSeparesParDesEspaces_LExportLesEcritSansEspaces()
        Using inst As New Installation()
            ' The ? parameter takes inst.SocCode, which is the company ChoisirExport picks later.
            ' The bank code 30001, branch 00794, account 12345678901 and key 85 join into the
            ' 23-digit RIB 30001007941234567890185 that is checked in the exported file.
            inst.Executer("SE_VIRW.accdb", "INSERT INTO VIREMENT (BENEF_CODE, VIR_RS, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_MONTANT, SOC_CODE) VALUES ('MARTIN', 'MARTIN SARL', '30001', '00794', '12345678901', '85', 300, ?)", inst.SocCode)
            Dim strFichier As String = Path.Combine(inst.Fichiers, "virements.csv")
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ' btnParametre is clicked before the tab, company
                                                    ' and file are chosen. The settings window is
                                                    ' therefore answered and its option saved before
                                                    ' BtnExport writes the file.
                                                    Clic(f, "btnParametre")
                                                    ChoisirExport(inst, f, "Virements", "radVirements", strFichier)
                                                    Clic(f, "BtnExport")
                                                End Sub,
                                          Function(f)
                                              If TypeOf f Is FormParametrage Then
                                                  ' Unchecking this box before closing the window is
                                                  ' what leads to both the ini line and the space-free
                                                  ' RIB asserted below.
                                                  Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkExporterRibSeparesParDesEspaces").Checked = False
                                                  f.Close()
                                                  Return True
                                              End If
                                              Return False
                                          End Function)
            Assert.Contains("FormParametrage", r.Fenetres)
            ' The setting is stored in bpeuro.ini as the control's name and its value.
            Assert.Contains("chkExporterRibSeparesParDesEspaces=False", File.ReadAllText(Path.Combine(inst.Programme, "bpeuro.ini")))
            ' Index 1 is the first line after the header. The semicolons on both sides prove that
            ' no space was put inside the RIB.
            Assert.Contains(";30001007941234567890185;", File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))(1))
        End Using
    End Sub

    <Fact>
    Public Sub ListeDesMisesAJour_AfficheeDansFormListeMAJ()
        Using inst As New Installation()
            Dim strTexte As String = Nothing
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ' Type FormRapport with this text and title is shown
                                                    ' as FormListeMAJ. The two versions are separated by
                                                    ' CRLF.
                                                    Dim modale As New FormExport.ClsModalForm(FormExport.ClsModalForm.Type_Form.FormRapport, f, "Version 2.5 : export des mandats" & vbCrLf & "Version 2.4 : import SEPAmail", "Liste des mises à jour")
                                                    f.ShowModalFormDialog(modale)
                                                End Sub,
                                          Function(f)
                                              If TypeOf f Is FormListeMAJ Then
                                                  ' The title and the box text are joined with " / "
                                                  ' so that one assert checks both. btnOK then closes
                                                  ' the window.
                                                  strTexte = f.Text & " / " & Ctrl(Of Control)(f, "rtbListeMAJ").Text
                                                  Clic(f, "btnOK")
                                                  Return True
                                              End If
                                              Return False
                                          End Function)
            ' Line endings are made LF on both sides, so the check passes whether the box keeps
            ' CRLF or LF.
            Assert.Equal("Liste des mises à jour / Version 2.5 : export des mandats" & vbLf & "Version 2.4 : import SEPAmail", strTexte.Replace(vbCrLf, vbLf))
        End Using
    End Sub

End Class
