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
        ' The test body runs in the lambda handed to Installation.SurLeFilDeLInterface, and the
        ' Using block disposes the installation when the test ends, even when an assertion fails.
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The code returned for the new account is what the account key 512000 gets
                    ' mapped to below, and it is the value searched for in Definitions.xml at the
                    ' end.
                    Dim intCompte As Integer = inst.AjouterCompte("TRVW")
                    Dim strDossier As String = Path.Combine(inst.Racine, "Compta")
                    Directory.CreateDirectory(strDossier)
                    Dim strFichier As String = Path.Combine(strDossier, "ECRITURES.CSV")
                    ' The two lines are comma-separated with dd/mm/yyyy dates, the shape the
                    ' customised format is set to read. The first line's date 03/11/2026 is the
                    ' one the first, wrong date format fails on.
                    File.WriteAllLines(strFichier, {"512000,VIR,C,250.00,VIREMENT CLIENT,03/11/2026", "512000,PRLV,D,150.00,PRELEVEMENT EDF,04/11/2026"})
                    ' These are filled inside the window callback and read only after Essayer
                    ' returns, so they live outside the lambda.
                    Dim strResultatAvant As String = Nothing, strResultatApres As String = Nothing
                    ' Essayer clicks the settings entry on the main window. Every other window
                    ' opened meanwhile goes to the function below, which returns True when it has
                    ' handled the window and False when it has not.
                    Dim r As Repondeur = Essayer(inst,
                        Sub(m) m.bbiParametrageIntegrationEcrituresComptables.Links(0).PerformClick(),
                        Function(f)
                            ' Each message box is acknowledged with OK. Its text is kept by the
                            ' Repondeur and checked afterwards through r.Messages.
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormParametrageIntegrationEcrituresComptables Then
                                Dim frm = DirectCast(f, FormParametrageIntegrationEcrituresComptables)
                                ' The wildcard makes the settings window look at every .CSV file
                                ' in the folder, which here is just ECRITURES.CSV.
                                frm.txtCheminIntegration.Text = Path.Combine(strDossier, "*.CSV")
                                frm.chkFormatSpecifique.Checked = True
                                ' This is read before the format is customised: the file is found,
                                ' but the format in place doesn't read it, which gives "1
                                ' fichier(s) trouvé(s), 0 intégrable(s)".
                                strResultatAvant = frm.lblResultat.Text
                                ' The blank rows of the two grids filled as the user types in them.
                                frm.DT_ASSOCIATIONS_COMPTES.Rows(0)("CLE_COMPTE") = "512000"
                                ' The account key taken from the file's first column is tied to
                                ' the added account's code, stored as text in the grid's table.
                                frm.DT_ASSOCIATIONS_COMPTES.Rows(0)("VALEUR_COMPTE") = intCompte.ToString()
                                ' The operation key VIR from the file's second column is tied to
                                ' operation code 02. PRLV is left unmapped.
                                frm.DT_ASSOCIATIONS_OPERATIONS.Rows(0)("CLE_OPERATION") = "VIR"
                                frm.DT_ASSOCIATIONS_OPERATIONS.Rows(0)("VALEUR_OPERATION") = "02"
                                ' sbPersonnaliser opens FormCustomisationIntegrationComptable,
                                ' which is handled by the branch below. Once the click returns,
                                ' the label has been recomputed with the new format, so it reads 1
                                ' intégrable(s).
                                frm.sbPersonnaliser.PerformClick()
                                strResultatApres = frm.lblResultat.Text
                                ' OK saves the settings. Its effects, checked after Essayer, are
                                ' the Chemin and Format keys in bpeuro.ini, the format's schema
                                ' file and Definitions.xml.
                                frm.btnOK.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormCustomisationIntegrationComptable Then
                                Dim frm = DirectCast(f, FormCustomisationIntegrationComptable)
                                ' The customisation tests its format against this sample file, so
                                ' the dates checked are the file's own dates.
                                frm.btnCheminFichierSoucre.Text = strFichier
                                frm.cbSeparateurDeDonnees.EditValue = "Virgule"
                                ' A date format that doesn't match the sample comes first.
                                ' SimpleButton1 checks the format against the file and reports the
                                ' parse error as the first message box.
                                frm.txtFormatDate.Text = "aaaammjj"
                                frm.SimpleButton1.PerformClick()
                                ' Then the matching format, which the same button accepts with the
                                ' message "Format valide".
                                frm.txtFormatDate.Text = "jj/mm/aaaa"
                                frm.SimpleButton1.PerformClick()
                                ' OK keeps the customised format, which the settings window then
                                ' uses for its count and saves with its own OK.
                                frm.btnOK.PerformClick()
                                Return True
                            End If
                            ' Windows not handled here are left to the caller.
                            Return False
                        End Function)
                    ' The exact list of messages shows that no other message box appeared, and
                    ' that the failure came before the success.
                    Assert.Equal({"Erreur lors de l'analyse du format : La date '03/11/2026' n'a pu être analysée selon le format 'aaaammjj'", "Format valide"}, r.Messages)
                    Assert.Equal("1 fichier(s) trouvé(s), 0 intégrable(s)", strResultatAvant)
                    Assert.Equal("1 fichier(s) trouvé(s), 1 intégrable(s)", strResultatApres)

                    ' The settings file is written in the program folder, not in the data folder.
                    Dim strIni As String = File.ReadAllText(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' The customisation's sample file becomes the path of the files to integrate.
                    Assert.Contains("Chemin=" & strFichier & vbCrLf, strIni)
                    Assert.Contains("Format=Spécifique", strIni)
                    ' ReadXmlSchema loads only the saved table's structure: its columns and
                    ' properties, with no rows.
                    Dim dtFormat As New DataTable
                    dtFormat.ReadXmlSchema(Path.Combine(inst.Donnees, "FormatIntegrationEcrituresComptables.xml"))
                    ' The first six columns follow the fields of each line in order: account,
                    ' operation type, debit/credit, amount, label and date. For example, 512000,
                    ' VIR, C, 250.00, VIREMENT CLIENT and 03/11/2026.
                    Assert.Equal({"Compte", "Type d'opération", "Débit/Crédit", "Montant", "Libellé", "Date"}, dtFormat.Columns.Cast(Of DataColumn)().Take(6).Select(Function(c) c.ColumnName))
                    ' The format's options are kept in the schema's DisplayExpression as a Base64
                    ' string between single quotes. The quotes are trimmed before decoding, and
                    ' the decoded UTF-8 text holds one XML element per option.
                    Dim strElements As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(dtFormat.DisplayExpression.Trim("'"c)))
                    Assert.Contains("<separateurDeDonnees>Virgule</separateurDeDonnees>", strElements)
                    Assert.Contains("<FormatDate>jj/mm/aaaa</FormatDate>", strElements)
                    Dim strAssociations As String = File.ReadAllText(Path.Combine(inst.Donnees, "Definitions.xml"))
                    ' [\s\S]* also crosses line breaks, so the key and its value can sit in
                    ' separate elements. The account code must be the whole text of an element.
                    Assert.Matches("512000[\s\S]*<[^>]*>" & intCompte & "<", strAssociations)
                    ' The operation key must likewise be followed by an element whose whole text
                    ' is 02.
                    Assert.Matches("VIR[\s\S]*<[^>]*>02<", strAssociations)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The associations' file that can't be read (no XML): the settings open with empty
    ''' associations, the file is kept as it is, and its reading's failure is in the journal.
    ''' </summary>
    <Fact>
    Public Sub ParametrageIntegrationEcrituresComptables_FichierDesAssociationsIllisible_EchecAuJournal()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The associations file exists but isn't XML, so reading it fails when the
                    ' settings window opens.
                    Dim strAssociations As String = Path.Combine(inst.Donnees, "Definitions.xml")
                    File.WriteAllText(strAssociations, "pas du XML")
                    Dim strJournal As String = Path.Combine(inst.Programme, "log", "logIntegrationEcritures.txt")
                    ' The journal is removed first, so the text asserted at the end can only come
                    ' from this run.
                    File.Delete(strJournal)
                    ' The value -1 makes the assertion fail if the settings window never opened.
                    Dim intComptes As Integer = -1
                    Essayer(inst,
                        Sub(m) m.bbiParametrageIntegrationEcrituresComptables.Links(0).PerformClick(),
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f IsNot FormParametrageIntegrationEcrituresComptables Then Return False
                            ' A count of 1 is the grid's blank row alone, so no association was
                            ' read from the broken file.
                            intComptes = DirectCast(f, FormParametrageIntegrationEcrituresComptables).DT_ASSOCIATIONS_COMPTES.Rows.Count
                            ' The window is closed without OK, so nothing is saved. That is why
                            ' the file's content is still the same afterwards.
                            f.Close()
                            Return True
                        End Function)
                    Assert.Equal(1, intComptes)
                    Assert.Equal("pas du XML", File.ReadAllText(strAssociations))
                    ' The framework's message for an XML document it can't read is what the
                    ' journal has to contain.
                    Assert.Contains("There is an error in XML document", File.ReadAllText(strJournal))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Relevé > Fichiers à intégrer lists the files of entries of the settings' folder that the
    ''' format (the plain one shipped: semicolons, dates jjmmaaaa) reads (a file whose first line
    ''' has no date is not listed); one is integrated from the toolbar: the file's account and
    ''' operation codes asked once, the preview shows its entries (a line without a date left out
    ''' and written in the log), then they are written as forecast entries of SE_RELW and the
    ''' file is renamed .BAK; the other from the grid's menu, with the codes kept.
    ''' </summary>
    <Fact>
    Public Sub IntegrationEcrituresComptables_DepuisLeReleve()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = inst.AjouterCompte("TRVW")
                    Dim strDossier As String = Path.Combine(inst.Racine, "Compta")
                    Directory.CreateDirectory(strDossier)
                    ' The third line's date 31-11-2026 isn't in jjmmaaaa form. This line is left
                    ' out of the preview and logged, which leaves two entries for this file.
                    File.WriteAllLines(Path.Combine(strDossier, "ECRITURES.CSV"), {"512000;VIR;C;250,00;VIREMENT CLIENT;03112026", "512000;PRLV;D;150,00;PRELEVEMENT EDF;04112026", "512000;VIR;C;99,00;SANS DATE;31-11-2026"})
                    File.WriteAllLines(Path.Combine(strDossier, "NOVEMBRE.CSV"), {"512000;PRLV;D;80,00;PRELEVEMENT GAZ;05112026"})
                    ' This file's only line has its date as 2026-11-03, which the format doesn't
                    ' read. The file is not listed, never integrated, and keeps its name.
                    File.WriteAllLines(Path.Combine(strDossier, "ERREURS.CSV"), {"512000;VIR;C;10,00;SANS DATE;2026-11-03"})
                    ' The settings are written before the program starts, so the folder and the
                    ' format are read from them. No customised format exists here.
                    File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[IntegrationEcrituresComptables]", "Chemin=" & Path.Combine(strDossier, "*.CSV"), "Format=Spécifique"})
                    Dim strJournal As String = Path.Combine(inst.Programme, "log", "logIntegrationEcritures.txt")
                    ' The journal is cleared so that only this run's log lines can match the
                    ' assertion below.
                    File.Delete(strJournal)
                    Dim lstFichiers As New List(Of String), lstQuestions As New List(Of String), lstApercus As New List(Of String)
                    Dim lstDates As New List(Of String)
                    Dim r As Repondeur = Essayer(inst,
                        Sub(m)
                            ' Choosing the statements group and its Fichiers à intégrer link fills
                            ' DataGrid1.gvFrame2ReleveFichiersAIntegrer with the files the format
                            ' reads.
                            m.nbcModulesFrame1.ActiveGroup = m.nbgREL
                            m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is m.nbi_RelFichiersAIntegrer)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveFichiersAIntegrer
                            For i As Integer = 0 To gv.RowCount - 1
                                ' Each listed file is kept as its name and type, for example
                                ' "ECRITURES.CSV 2".
                                lstFichiers.Add(gv.GetDataRow(i)("NOM_FICHIER").ToString() & " " & gv.GetDataRow(i)("TYPE_FICHIER").ToString())
                            Next
                            ' The toolbar's Integrer button works on the grid's focused row, so
                            ' the row is focused first.
                            Selectionner(gv, "ECRITURES.CSV")
                            ' The first integration asks for the account of key 512000 once, and
                            ' for the operation of each of its keys, VIR and PRLV. That makes
                            ' three questions.
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            Selectionner(gv, "NOVEMBRE.CSV")
                            ' The grid menu's entry integrates NOVEMBRE.CSV. Its only keys, 512000
                            ' and PRLV, are already associated, so no question is asked.
                            m.tsmiGCFrame2IntegrerFichierEcrituresComptables.PerformClick()
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormSelection Then
                                lstQuestions.Add(f.Text)
                                ' SimpleButton1 accepts what the selection offers. The codes
                                ' stored below, 02 for VIR and 01 for PRLV, are these accepted
                                ' choices.
                                DirectCast(f, FormSelection).SimpleButton1.PerformClick()
                                Return True
                            End If
                            If TypeOf f Is FormModifierDate Then
                                ' Another operation date typed, then Annuler: the dialog closes on Cancel.
                                Dim frm = DirectCast(f, FormModifierDate)
                                ' The typed date differs from every date in the files, so an
                                ' unchanged preview shows the cancel took effect.
                                frm.cbeDate.DateTime = New Date(2026, 12, 1)
                                frm.btnAnnuler.PerformClick()
                                ' The dialog's result is recorded, and exactly one Cancel is
                                ' expected, since only the first preview opens this menu.
                                lstDates.Add(frm.DialogResult.ToString())
                                ' If Annuler left no result, the window is closed here so that the
                                ' preview can go on.
                                If frm.DialogResult = DialogResult.None Then frm.Close()
                                Return True
                            End If
                            If TypeOf f Is FormApercuIntegration Then
                                Dim frm = DirectCast(f, FormApercuIntegration)
                                ' The first preview's menu: Modifier la date d'opération, cancelled; the dates below are unchanged.
                                If lstApercus.Count = 0 Then Repondeur.ChoisirDansLeMenu(frm.MenuContextuelGrille, frm.tsDateOpe)
                                ' The preview's count label comes first, then one text per data
                                ' row.
                                Dim lst As New List(Of String) From {frm.lblNbEcritures.Text}
                                For i As Integer = 0 To frm.GridView1.RowCount - 1
                                    Dim d As DataRow = frm.GridView1.GetDataRow(i)
                                    ' Rows with no DataRow behind them are skipped. Dates are
                                    ' formatted dd/MM/yyyy so that they compare as plain text.
                                    If d IsNot Nothing Then lst.Add(String.Join("|", d("DOS_INTITULE"), d("CODE_OPERATION"), d("LIBELLE_OPERATION"), d("MONTANT_OPERATION"), CDate(d("DATE_ECHEANCE")).ToString("dd/MM/yyyy")))
                                Next
                                ' One string per preview, in the order in which the two
                                ' integrations ran.
                                lstApercus.Add(String.Join(" / ", lst))
                                ' Enregistrer writes the previewed entries and reports "n
                                ' écriture(s) comptable(s) intégrée(s)" in a message box.
                                frm.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            Return False
                        End Function)
                    ' The names are sorted because the grid's order isn't asserted. ERREURS.CSV
                    ' must be absent from the list.
                    Assert.Equal({"ECRITURES.CSV 2", "NOVEMBRE.CSV 2"}, lstFichiers.OrderBy(Function(s) s))
                    Assert.Equal({"Veuillez sélectionner le compte à associer", "Veuillez sélectionner l'opération à associer", "Veuillez sélectionner l'opération à associer"}, lstQuestions)
                    Assert.Equal({"Cancel"}, lstDates)
                    ' A credit keeps its sign and a debit is negated: C 250,00 gives 250 EUR, and
                    ' D 150,00 gives -150 EUR. Both show the account's name and the operation code
                    ' without its leading zero.
                    Assert.Equal({"2 écriture(s) en attente d'intégration / COMPTE COURANT|2|VIREMENT CLIENT|250 EUR|03/11/2026 / COMPTE COURANT|1|PRELEVEMENT EDF|-150 EUR|04/11/2026",
                                  "1 écriture(s) en attente d'intégration / COMPTE COURANT|1|PRELEVEMENT GAZ|-80 EUR|05/11/2026"}, lstApercus)
                    Assert.Equal({"2 écriture(s) comptable(s) intégrée(s)", "1 écriture(s) comptable(s) intégrée(s)"}, r.Messages)
                    ' The logged reason comes from the third line of ECRITURES.CSV, the one left
                    ' out.
                    Assert.Contains("Aucune date d'opération ni de valeur trouvée", File.ReadAllText(strJournal))
                    ' Each integrated file gets .BAK added to its full name. ERREURS.CSV, never
                    ' listed, stays as it was.
                    Assert.Equal({"ECRITURES.CSV.BAK", "ERREURS.CSV", "NOVEMBRE.CSV.BAK"}, Directory.GetFiles(strDossier).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s))

                    Dim dt As New DataTable
                    ' The Access database of the statements is opened directly through the ACE OLE
                    ' DB provider to read what was written.
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_RELW.accdb"))
                        cnx.Open()
                        ' ECR_NUM gives the order of insertion, which puts the two entries of
                        ' ECRITURES.CSV before NOVEMBRE.CSV's.
                        Using da As New OleDbDataAdapter("SELECT DOS_CODE, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS, ECR_DATEOPE, ECR_PREV FROM ECRITURE ORDER BY ECR_NUM", cnx)
                            da.Fill(dt)
                        End Using
                    End Using
                    ' All three rows carry the added account's code, the two-digit operation code
                    ' and ECR_PREV True, so they were stored as forecast entries. The date is the
                    ' file's date, not the one typed and cancelled.
                    Assert.Equal({intCompte & "|02|VIREMENT CLIENT|250|03/11/2026|True", intCompte & "|01|PRELEVEMENT EDF|-150|04/11/2026|True", intCompte & "|01|PRELEVEMENT GAZ|-80|05/11/2026|True"},
                                 dt.Rows.Cast(Of DataRow).Select(Function(d) String.Join("|", d(0), d(1), d(2), d(3), CDate(d(4)).ToString("dd/MM/yyyy"), CBool(d(5)))))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A file of the predefined format POSTE BANQUE, which declares a header line: its first line
    ''' is the header, and the file is listed among the files to integrate.
    ''' </summary>
    <Fact>
    Public Sub FichiersAIntegrer_FormatPredefiniAvecEnTete_FichierListe()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDossier As String = Path.Combine(inst.Racine, "Compta")
                    Directory.CreateDirectory(strDossier)
                    ' Piece, date, account, amount, sign and label at their columns.
                    File.WriteAllLines(Path.Combine(strDossier, "POSTE.CSV"), {"PIECE     DATE                COMPTE    MONTANT   SENS      LIBELLE",
                                                                            "PIECE00001" & "03/11/2026" & Space(10) & "0000512000" & "    250,00" & " 1" & Space(8) & "VIREMENT CLIENT"})
                    ' The file above has fixed-width columns matching its header: piece 10
                    ' characters, date 20 (10 plus 10 spaces), account 10, amount 10 ("
                    ' 250,00"), sign 10 (" 1" plus 8 spaces), then the label.
                    File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[IntegrationEcrituresComptables]", "Chemin=" & Path.Combine(strDossier, "*.CSV"), "Format=POSTE BANQUE"})
                    ' The format is read from bpeuro.ini at the first check, as at a start of the program.
                    General.gFormatIntegrationEcrituresComptables = Nothing
                    Dim lstFichiers As New List(Of String)
                    ' Only message boxes are expected here. Any other window is left unhandled,
                    ' and an error window fails the test inside Essayer.
                    Essayer(inst,
                        Sub(m)
                            m.nbcModulesFrame1.ActiveGroup = m.nbgREL
                            m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is m.nbi_RelFichiersAIntegrer)
                            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2ReleveFichiersAIntegrer
                            For i As Integer = 0 To gv.RowCount - 1
                                lstFichiers.Add(gv.GetDataRow(i)("NOM_FICHIER").ToString() & " " & gv.GetDataRow(i)("TYPE_FICHIER").ToString())
                            Next
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            Return False
                        End Function)
                    ' The file is listed with type 2, so the first line was taken as the header
                    ' and the date was found on the second line.
                    Assert.Equal({"POSTE.CSV 2"}, lstFichiers)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The same entry (its label with an apostrophe) in a second file: the preview counts it as
    ''' already integrated, and it is not written twice, nor from a third file integrated
    ''' automatically (the proposal accepted without the preview).
    ''' </summary>
    <Fact>
    Public Sub IntegrationEcrituresComptables_EcritureDejaIntegreeAvecApostrophe_NonIntegreeDeNouveau()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim intCompte As Integer = inst.AjouterCompte("TRVW")
                    Dim strDossier As String = Path.Combine(inst.Racine, "Compta")
                    Directory.CreateDirectory(strDossier)
                    ' The same line, with an apostrophe in its label, is written to three files,
                    ' so each later integration meets an entry already stored.
                    File.WriteAllLines(Path.Combine(strDossier, "ECRITURES.CSV"), {"512000;VIR;C;250,00;VIREMENT D'ORDRE;03112026"})
                    File.WriteAllLines(Path.Combine(strDossier, "NOVEMBRE.CSV"), {"512000;VIR;C;250,00;VIREMENT D'ORDRE;03112026"})
                    File.WriteAllLines(Path.Combine(strDossier, "DECEMBRE.CSV"), {"512000;VIR;C;250,00;VIREMENT D'ORDRE;03112026"})
                    ' The format is the same as in the test above, with semicolons and jjmmaaaa
                    ' dates.
                    File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[IntegrationEcrituresComptables]", "Chemin=" & Path.Combine(strDossier, "*.CSV"), "Format=Spécifique"})
                    Dim lstDejaIntegrees As New List(Of String)
                    Essayer(inst,
                        Sub(m)
                            m.nbcModulesFrame1.ActiveGroup = m.nbgREL
                            m.nbcModulesFrame1.SelectedLink = m.nbgREL.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)().First(Function(l) l.Item Is m.nbi_RelFichiersAIntegrer)
                            Selectionner(DataGrid1.gvFrame2ReleveFichiersAIntegrer, "ECRITURES.CSV")
                            ' The first integration finds nothing stored yet, so its preview
                            ' counts 0 already integrated.
                            Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer.Links(0).PerformClick()
                            Selectionner(DataGrid1.gvFrame2ReleveFichiersAIntegrer, "NOVEMBRE.CSV")
                            ' The second file's identical entry is counted as already integrated.
                            ' The apostrophe doesn't stop the comparison from matching the stored
                            ' label.
                            m.tsmiGCFrame2IntegrerFichierEcrituresComptables.PerformClick()
                            ' The automatic integration, as the automatic maintenance runs it.
                            General.gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables = True
                            Try
                                ' The third file is integrated by a direct call while the flag is
                                ' set, so no preview opens. That is why only two counts are
                                ' collected.
                                IntegrationEcrituresComptables.IntegrerFichier(Path.Combine(strDossier, "DECEMBRE.CSV"), "", Nothing, True)
                            Finally
                                General.gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables = False
                            End Try
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            ' The selection is accepted and the same codes as in the first file
                            ' are reused.
                            If TypeOf f Is FormSelection Then DirectCast(f, FormSelection).SimpleButton1.PerformClick() : Return True
                            If TypeOf f Is FormApercuIntegration Then
                                Dim frm = DirectCast(f, FormApercuIntegration)
                                lstDejaIntegrees.Add(frm.lblNbEcrituresDejaIntegrees.Text)
                                frm.btnEnregistrer.PerformClick()
                                ' If the preview is still shown after Enregistrer, setting
                                ' DialogResult closes the modal window so that the run can
                                ' continue.
                                If Not frm.IsDisposed AndAlso frm.Visible Then frm.DialogResult = DialogResult.Cancel
                                Return True
                            End If
                            Return False
                        End Function)
                    ' These are the counts of the two previews in order: nothing stored before the
                    ' first file, then the first file's entry.
                    Assert.Equal({"0 écriture(s) déjà intégrée(s)", "1 écriture(s) déjà intégrée(s)"}, lstDejaIntegrees)

                    Dim dt As New DataTable
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_RELW.accdb"))
                        cnx.Open()
                        Using da As New OleDbDataAdapter("SELECT ECR_LIBELLE FROM ECRITURE", cnx)
                            da.Fill(dt)
                        End Using
                    End Using
                    ' Exactly one row exists, with the apostrophe stored as is, so neither the
                    ' second nor the third file added a copy.
                    Assert.Equal({"VIREMENT D'ORDRE"}, dt.Rows.Cast(Of DataRow).Select(Function(d) d(0).ToString()))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Virement SEPA > Historique > Export: the remittances' transfers of the dates chosen written
    ''' to the file chosen (a path in no folder refused), one line a transfer with the
    ''' beneficiary's account (IBAN, BIC) and its amount, under the columns' line.
    ''' </summary>
    <Fact>
    Public Sub ExportHistoriqueVirementsSEPA_FichierDesVirementsRemis()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The account is added under "SCT", the code used for the SEPA transfers
                    ' below.
                    Dim intCompte As Integer = inst.AjouterCompte("SCT")
                    Dim intSociete As Integer
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SOCW.accdb"))
                        cnx.Open()
                        ' ExecuteScalar gives the first column of the first row, the code of the
                        ' company the remittance and the transfers are tied to.
                        intSociete = CInt(New OleDbCommand("SELECT SOC_CODE FROM SOCIETE", cnx).ExecuteScalar())
                    End Using
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_SEPA_CT.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            ' OLE DB parameters are positional: the "?" marks are filled in the
                            ' order parameters are added, and the names @p0, @p1… only label them.
                            cmd.CommandText = "INSERT INTO REMISE_CT (DOS_CODE, RECT_CREATION, RECT_DATE, RECT_REF_ID, SOC_CODE) VALUES (?, ?, ?, 'REMISE-1', ?)"
                            ' The values are, in order, the account, the creation date, the
                            ' remittance date and the company.
                            For Each v As Object In {intCompte, New Date(2026, 11, 2), New Date(2026, 11, 3), intSociete}
                                cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, v)
                            Next
                            Assert.Equal(1, cmd.ExecuteNonQuery())
                            For Each v As Object() In {New Object() {"DUPONT", "DUPONT SA", "FR7630006000011234567890189", "AGRIFRPPXXX", 1250.5}, New Object() {"MARTIN", "MARTIN SARL", "FR7610107001011234567890129", "BREDFRPPXXX", 80.0}}
                                ' RECT_NUM fixed to 1 ties both transfers to remittance number 1.
                                ' CT_EXECUTION is 03/11/2026, the date the export's lines must
                                ' show.
                                cmd.CommandText = "INSERT INTO CREDIT_TRANSFERT (SOC_CODE, RECT_NUM, BENEF_CODE, CT_RS, CT_IBAN, CT_BQE_BIC, CT_MONTANT, CT_EXECUTION, CT_REF_ID, CODE_OPE) VALUES (?, 1, ?, ?, ?, ?, ?, ?, 'REF', 'SCT')"
                                ' The command is reused, so the previous statement's parameters
                                ' are cleared first. Otherwise the old values would be bound first
                                ' to the new "?" marks.
                                cmd.Parameters.Clear()
                                For Each o As Object In {intSociete, v(0), v(1), v(2), v(3), v(4), New Date(2026, 11, 3)}
                                    cmd.Parameters.AddWithValue("@p" & cmd.Parameters.Count, o)
                                Next
                                Assert.Equal(1, cmd.ExecuteNonQuery())
                            Next
                        End Using
                    End Using
                    Dim strExport As String = Path.Combine(inst.Racine, "Export", "HISTORIQUE.CSV")
                    ' The export folder is created, so the second path typed in the dialog is
                    ' valid while the first is not.
                    Directory.CreateDirectory(Path.GetDirectoryName(strExport))
                    Dim intRemises As Integer = -1
                    ' Only the SEPA transfer module is started here, without Essayer, so windows
                    ' and errors are handled by this function alone.
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.SEPACreditTransfert = True,
                        Function(f)
                            If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                            If TypeOf f Is FormChoixPlageDateExport Then
                                Dim frm = DirectCast(f, FormChoixPlageDateExport)
                                ' The folder "Absent" is never created. Validating with this path
                                ' gives the first expected message, "Le chemin du fichier d'export
                                ' n'est pas valide.".
                                frm.TextEditPath.Text = Path.Combine(inst.Racine, "Absent", "HISTORIQUE.CSV")
                                frm.SimpleButtonValider.PerformClick()
                                ' If the refusal closed the dialog, the second try is skipped. The
                                ' message list assertion would then fail.
                                If Not frm.Visible Then Return True
                                frm.TextEditPath.Text = strExport
                                frm.SimpleButtonValider.PerformClick()
                                Return True
                            End If
                            ' Any window other than the dialog and the main window is left to the
                            ' caller.
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgSCT
                                m.nbcModulesFrame1.SelectedLink = m.nbi_SctHistorique.Links(0)
                                ' The history grid shows remittances, not transfers, so the one
                                ' inserted remittance counts 1.
                                intRemises = DataGrid1.gvFrame2SCTHistorique.RowCount
                                ' Export opens FormChoixPlageDateExport, handled above. Its dates
                                ' are left as they open.
                                Toolbar1.bbiBarreDOutilEurovirementHistoriqueExport.Links(0).PerformClick()
                            Finally
                                ' Closing the main window, even after a failure, ends the
                                ' program's run so that Demarrer returns.
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Equal(1, intRemises)
                    Assert.Equal({"Le chemin du fichier d'export n'est pas valide.", "L'export est terminé. Les fichiers se trouvent dans le répertoire " & strExport & "."}, r.Messages)
                    Dim strLignes As String() = File.ReadAllLines(strExport)
                    ' The first line names the columns of the transfers, separated by semicolons.
                    Assert.Equal("BENEF_CODE;CT_RS;CT_AD1;CT_AD2;CT_BENEF_MAIL;CT_BENEF_REF;CT_BENEF_CODEPAYS;CT_IBAN;CT_AGENCE;CT_BQE_BIC;CT_BQE_NOM;CT_BQE_CODEPAYS;CT_MONTANT;CT_EXECUTION;CT_REF_ID;CT_CODEPAYS_BDF;CT_RI;CT_ECO", strLignes(0))
                    ' Columns 0, 7, 9, 12 and 13 are BENEF_CODE, CT_IBAN, CT_BQE_BIC, CT_MONTANT
                    ' and CT_EXECUTION. Amounts use a decimal comma: 1250.5 gives "1250,5" and
                    ' 80.0 gives "80". The lines are sorted because the export's order isn't
                    ' asserted.
                    Assert.Equal({"DUPONT|FR7630006000011234567890189|AGRIFRPPXXX|1250,5|03/11/2026", "MARTIN|FR7610107001011234567890129|BREDFRPPXXX|80|03/11/2026"},
                                 strLignes.Skip(1).Select(Function(l) l.Split(";"c)).Select(Function(c) String.Join("|", c(0), c(7), c(9), c(12), c(13))).OrderBy(Function(l) l))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Focuses the row whose NOM_FICHIER equals strFichier. The loop doesn't stop at a match, so
    ''' with duplicate names the last one is focused. With no match, the focus is left as it was.
    ''' </summary>
    Private Shared Sub Selectionner(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView, ByVal strFichier As String)
        For i As Integer = 0 To gv.RowCount - 1
            If gv.GetDataRow(i)("NOM_FICHIER").ToString() = strFichier Then gv.FocusedRowHandle = i
        Next
    End Sub

    ''' <summary>
    ''' Starts the suite with the statements and their reconciliation (which opens the accounting
    ''' entries) and runs the user's actions on the main window: an error window fails the test,
    ''' the other windows go to autres.
    ''' </summary>
    Private Shared Function Essayer(ByVal inst As Installation, ByVal actions As Action(Of Mainform), ByVal autres As Func(Of Form, Boolean)) As Repondeur
        ' This keeps the text of an error window, if one appears, so that the test can fail with
        ' it after the run.
        Dim strErreur As String = Nothing
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                ' Both modules are started, since the accounting entries' windows are reached
                ' through them.
                modules.Releve = True
                modules.Rapprochement = True
            End Sub,
            Function(f)
                ' The error window is acknowledged so that the run can go on to its end. The
                ' failure is reported only after Demarrer returns.
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                ' Windows other than the main one are passed to the test's own handler, and its
                ' answer is returned as is.
                If TypeOf f IsNot Mainform Then Return autres(f)
                Try
                    actions(DirectCast(f, Mainform))
                Finally
                    ' The main window is closed even when an action throws, so the run always ends
                    ' and the exception reaches the test.
                    f.Close()
                End Try
                Return True
            End Function)
        ' The recorded error text becomes the assertion's message, which shows the program's own
        ' error in the test's failure.
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

End Class
