''' <summary>Job 6: the interactive export of statements (CFONB 120) and of entries, from FormExportEcritures.</summary>
Public Class ExportEcrituresTests

    ''' <summary>A statement of March 2024 on the company's account: opening balance 1000, two entries.</summary>
    Private Shared Sub UnReleve(ByVal inst As Installation)
        ' Opening balance 1000, minus 80.25, plus 250, gives the closing balance 1169.75. Access
        ' date literals are month first, so #03/04/2024# is 4 March.
        inst.Executer("SE_RELW.accdb", "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE) VALUES (?, #03/01/2024#, 1000, #03/31/2024#, 1169.75, 'EUR')", inst.DosCode)
        ' REL_NUM 1 ties both entries to the statement inserted above, taken to be number 1 in a
        ' fresh base.
        inst.Executer("SE_RELW.accdb", "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, ECR_REF) VALUES (?, 1, #03/04/2024#, #03/04/2024#, '01', 'PRLV EDF', -80.25, 'EDF123')", inst.DosCode)
        inst.Executer("SE_RELW.accdb", "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, ECR_REF) VALUES (?, 1, #03/20/2024#, #03/20/2024#, '05', 'VIR CLIENT DUPONT', 250, 'FACT42')", inst.DosCode)
    End Sub

    ''' <summary>
    ''' Opens FormExportEcritures from the given button of FormExport's given tab, chooses the
    ''' company, the account and March 2024, one after the other as a user does (each waits for
    ''' the grid to be refreshed: the marquee bar gone), then exports to the file.
    ''' </summary>
    Private Shared Function ExporterDepuisLInterface(ByVal inst As Installation, ByVal strOnglet As String, ByVal strBouton As String, ByVal strFichier As String) As Repondeur
        ' The steps are taken one per call, and only while the marquee bar is hidden, so each
        ' choice waits for the refresh the previous one started.
        Dim etapes As New Queue(Of Action(Of Form))
        etapes.Enqueue(Sub(f) Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboSocieteExport").EditValue = CStr(inst.SocCode))
        etapes.Enqueue(Sub(f) Ctrl(Of DevExpress.XtraEditors.LookUpEdit)(f, "cboCompteExport").EditValue = CStr(inst.DosCode))
        etapes.Enqueue(Sub(f) Ctrl(Of DevExpress.XtraEditors.DateEdit)(f, "dateDebutReleve").EditValue = New Date(2024, 3, 1))
        etapes.Enqueue(Sub(f) Ctrl(Of DevExpress.XtraEditors.DateEdit)(f, "dateFinReleve").EditValue = New Date(2024, 3, 31))
        etapes.Enqueue(Sub(f) Ctrl(Of DevExpress.XtraEditors.ButtonEdit)(f, "beCheminExport").Text = strFichier)
        Return Exporter(inst, Sub(f)
                                  ChoisirExport(inst, f, strOnglet, Nothing, Nothing)
                                  Clic(f, strBouton)
                              End Sub,
                        Function(f)
                            If Not TypeOf f Is FormExportEcritures Then Return False
                            If Ctrl(Of Control)(f, "MarqueeProgressBarControl1").Visible Then Return False
                            ' Returning False after a step has the window answered again, for the
                            ' next step or for the export.
                            If etapes.Count > 0 Then
                                etapes.Dequeue()(f)
                                Return False
                            End If
                            ' With the queue empty, every choice has been made; the export is
                            ' clicked and the window is left alone.
                            Clic(f, "sbExporter")
                            Return True
                        End Function)
    End Function

    <Fact>
    Public Sub ExporterLesRelevesAuFormatCFONB120()
        Using inst As New Installation()
            UnReleve(inst)
            Dim strFichier As String = Path.Combine(inst.Fichiers, "releves.txt")
            Dim r As Repondeur = ExporterDepuisLInterface(inst, "Relevés", "sbInterfaceExportReleve", strFichier)
            Dim lignes As String() = File.ReadAllLines(strFichier)
            ' CFONB 120 gives 4 records of 120 characters: code 01 for the old balance, 04 for
            ' each of the 2 entries, 07 for the new balance.
            Assert.Equal(4, lignes.Length)
            Assert.All(lignes, Sub(l) Assert.Equal(120, l.Length))
            Assert.Equal({"01", "04", "04", "07"}, lignes.Select(Function(l) l.Substring(0, 2)).ToArray())
            ' Record 1 is the first entry by date, that of 4 March.
            Assert.Contains("PRLV EDF", lignes(1))
        End Using
    End Sub

    <Fact>
    Public Sub ExporterLesEcritures()
        Using inst As New Installation()
            UnReleve(inst)
            Dim strFichier As String = Path.Combine(inst.Fichiers, "ecritures.csv")
            Dim r As Repondeur = ExporterDepuisLInterface(inst, "Ecritures", "sbInterfaceExportEcritures", strFichier)
            Dim lignes As String() = File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))
            ' A header line and then the two entries in date order, read in code page 1252.
            Assert.Equal(3, lignes.Length)
            Assert.Contains("PRLV EDF", lignes(1))
            Assert.Contains("VIR CLIENT DUPONT", lignes(2))
        End Using
    End Sub

    <Fact>
    Public Sub OuvrirLExportDesEcritures_SansCompte()
        Using inst As New Installation()
            ' With every company account removed, the test only checks that the window still opens
            ' and that no message box appears.
            inst.Executer("SE_SOCW.accdb", "DELETE FROM DOMICILIATION_SOCIETE")
            Dim blnOuverte As Boolean = False
            Dim r As Repondeur = Exporter(inst, Sub(f)
                                                    ChoisirExport(inst, f, "Ecritures", Nothing, Nothing)
                                                    Clic(f, "sbInterfaceExportEcritures")
                                                End Sub,
                                          Function(f)
                                              If Not TypeOf f Is FormExportEcritures Then Return False
                                              If Ctrl(Of Control)(f, "MarqueeProgressBarControl1").Visible Then Return False
                                              blnOuverte = True
                                              f.Close()
                                              Return True
                                          End Function)
            Assert.True(blnOuverte)
            Assert.Empty(r.Messages)
        End Using
    End Sub

End Class
