''' <summary>
''' The accounting entries (intégration des écritures comptables): their format customised and
''' saved with the account and operation codes, a file of entries integrated as forecast entries
''' from the statements, and the history's export.
''' </summary>
Public Class EcrituresComptablesTests

    ''' <summary>
    ''' Paramétrage > Intégration des écritures comptables: the folder of the files, a specific
    ''' format customised (comma separator, dates jj/mm/aaaa; a date that the format doesn't read
    ''' is refused), the file's account and operation codes tied to the company's account and to
    ''' an operation code; bpeuro.ini, the format and the associations written.
    ''' </summary>
    <Fact>
    Public Sub ParametrageIntegrationEcrituresComptables_FormatPersonnaliseEtAssociations()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = inst.AjouterCompte("TRVW")
                    Dim strDossier As String = Path.Combine(inst.Racine, "Compta")
                    Directory.CreateDirectory(strDossier)
                    Dim strFichier As String = Path.Combine(strDossier, "ECRITURES.CSV")
                    File.WriteAllLines(strFichier, {"512000,VIR,C,250.00,VIREMENT CLIENT,03/11/2026", "512000,PRLV,D,150.00,PRELEVEMENT EDF,04/11/2026"})
                    Dim strResultatAvant As String = Nothing, strResultatApres As String = Nothing
                    Dim r As Repondeur = Essayer(inst,
                        Sub(m) m.bbiParametrageIntegrationEcrituresComptables.Links(0).PerformClick(),
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormParametrageIntegrationEcrituresComptables Then
                                Dim frm = DirectCast(f, FormParametrageIntegrationEcrituresComptables)
                                frm.txtCheminIntegration.Text = Path.Combine(strDossier, "*.CSV")
                                frm.chkFormatSpecifique.Checked = True
                                strResultatAvant = frm.lblResultat.Text
                                ' The blank rows of the two grids filled as the user types in them.
                                frm.DT_ASSOCIATIONS_COMPTES.Rows(0)("CLE_COMPTE") = "512000"
                                frm.DT_ASSOCIATIONS_COMPTES.Rows(0)("VALEUR_COMPTE") = intCompte.ToString()
                                frm.DT_ASSOCIATIONS_OPERATIONS.Rows(0)("CLE_OPERATION") = "VIR"
                                frm.DT_ASSOCIATIONS_OPERATIONS.Rows(0)("VALEUR_OPERATION") = "02"
                                frm.sbPersonnaliser.PerformClick()
                                strResultatApres = frm.lblResultat.Text
                                frm.btnOK.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCustomisationIntegrationComptable Then
                                Dim frm = DirectCast(f, FormCustomisationIntegrationComptable)
                                frm.btnCheminFichierSoucre.Text = strFichier
                                frm.cbSeparateurDeDonnees.EditValue = "Virgule"
                                frm.txtFormatDate.Text = "aaaammjj"
                                frm.SimpleButton1.PerformClick()
                                frm.txtFormatDate.Text = "jj/mm/aaaa"
                                frm.SimpleButton1.PerformClick()
                                frm.btnOK.PerformClick()
                                Return True
                            End If
                            Return False
                        End Function)
                    Assert.Equal({"Erreur lors de l'analyse du format : La date '03/11/2026' n'a pu être analysée selon le format 'aaaammjj'", "Format valide"}, r.Messages)
                    Assert.Equal("1 fichier(s) trouvé(s), 0 intégrable(s)", strResultatAvant)
                    Assert.Equal("1 fichier(s) trouvé(s), 1 intégrable(s)", strResultatApres)

                    Dim strIni As String = File.ReadAllText(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' The customisation's sample file becomes the path of the files to integrate.
                    Assert.Contains("Chemin=" & strFichier & vbCrLf, strIni)
                    Assert.Contains("Format=Spécifique", strIni)
                    Dim dtFormat As New DataTable
                    dtFormat.ReadXmlSchema(Path.Combine(inst.Donnees, "FormatIntegrationEcrituresComptables.xml"))
                    Assert.Equal({"Compte", "Type d'opération", "Débit/Crédit", "Montant", "Libellé", "Date"}, dtFormat.Columns.Cast(Of DataColumn)().Take(6).Select(Function(c) c.ColumnName))
                    Dim strElements As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(dtFormat.DisplayExpression.Trim("'"c)))
                    Assert.Contains("<separateurDeDonnees>Virgule</separateurDeDonnees>", strElements)
                    Assert.Contains("<FormatDate>jj/mm/aaaa</FormatDate>", strElements)
                    Dim strAssociations As String = File.ReadAllText(Path.Combine(inst.Donnees, "Definitions.xml"))
                    Assert.Matches("512000[\s\S]*<[^>]*>" & intCompte & "<", strAssociations)
                    Assert.Matches("VIR[\s\S]*<[^>]*>02<", strAssociations)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Starts the suite with the statements and their reconciliation (which opens the accounting
    ''' entries) and runs the user's actions on the main window: an error window fails the test,
    ''' the other windows go to autres.
    ''' </summary>
    Private Shared Function Essayer(ByVal inst As Installation, ByVal actions As Action(Of Mainform), ByVal autres As Func(Of Form, Boolean)) As Repondeur
        Dim strErreur As String = Nothing
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                modules.Releve = True
                modules.Rapprochement = True
            End Sub,
            Function(f)
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                If TypeOf f IsNot Mainform Then Return autres(f)
                Try
                    actions(DirectCast(f, Mainform))
                Finally
                    f.Close()
                End Try
                Return True
            End Function)
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

End Class
