''' <summary>Job 4: an import file built from data pasted in FormAjoutParCopierColler, then imported.</summary>
Public Class CopierCollerTests

    <Fact>
    Public Sub AjouterParCopierColler_LesVirementsSEPACollesSontImportes()
        Using inst As New Installation()
            ' The first lambda sets up a SEPA credit transfer import and opens the paste window.
            ' The second fills that window and starts the import.
            Dim r As Repondeur = Importer(inst, Sub(f)
                                                    Choisir(inst, f, "SCT", "radVirSCT")
                                                    Ctrl(Of DevExpress.XtraEditors.ButtonEdit)(f, "txtFichierImport").Text = Path.Combine(inst.Fichiers, "import.csv")
                                                    Clic(f, "sbImportParCopierColler")
                                                End Sub,
                                             Function(f)
                                                 If TypeOf f Is FormAjoutParCopierColler Then
                                                     ' The simplified format, then a line copied from a spreadsheet, pasted (Ctrl+V) on the grid's first cell.
                                                     Ctrl(Of DevExpress.XtraEditors.CheckEdit)(f, "chkFormatSimplifie").Checked = True
                                                     ' One record, tab-separated as a spreadsheet copies
                                                     ' it and ended by CRLF; the amount uses a decimal
                                                     ' comma and is read back below as 250.
                                                     Clipboard.SetText("LEROY" & vbTab & "LEROY SAS" & vbTab & "FR7630001007941234567890185" & vbTab & "BDFEFRPPCCT" & vbTab & "250,00" & vbTab & "15/03/2024" & vbTab & "FACT-7" & vbTab & "FACTURE 7" & vbCrLf)
                                                     Dim vue = Ctrl(Of DevExpress.XtraGrid.GridControl)(f, "GridControl1").MainView
                                                     ' OnKeyDown is non-public, so the Ctrl+V keystroke
                                                     ' is passed by reflection to the grid's main view
                                                     ' rather than typed.
                                                     vue.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(vue, {New KeyEventArgs(Keys.Control Or Keys.V)})
                                                     Clic(f, "btnImporter")
                                                     Return True
                                                 End If
                                                 Return False
                                             End Function)
            Assert.Contains("FormRapportImportation", r.Fenetres)
            Dim ct As DataTable = inst.Lire("SE_SEPA_CT.accdb", "SELECT * FROM CREDIT_TRANSFERT")
            ' Exactly one transfer: the pasted line.
            Assert.Equal(1, ct.Rows.Count)
            Assert.Equal(250D, CDec(ct.Rows(0)("CT_MONTANT")))
        End Using
    End Sub

End Class
