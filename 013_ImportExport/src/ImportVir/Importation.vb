' Imports a file of payees or transfers into the transfer module's database and appends a report
' of the run to a shared report file. Importer drives the run in a fixed order. First the file is
' parsed into Beneficiaire or Virement objects according to Mode. Then each object checks its own
' fields and writes its own rows, and the per-record outcomes and totals are written out. A file
' ending in .csv is read as a header plus ';'-separated rows; any other file is read as
' fixed-width lines. The field table in dtMCD is shared by every record's validation.
Imports System.IO
Imports System.Text

Namespace ImportVir
''' <summary>
''' An instance holds the state of one import: the parsed records, then the report entries and
''' totals built from them. None of these lists is ever cleared, so a second call to Importer
''' appends to what the first one left.
''' </summary>
Public Class Importation
    ''' <summary>
    ''' Shared, so every new Importation replaces it. The nested classes' Validate reads it through
    ''' Importation.dtMCD, so a record validated after another instance is constructed uses that
    ''' instance's table.
    ''' </summary>
    Public Shared Property dtMCD As DataTable
    ''' <summary>
    ''' One entry per parsed record, added by Inserer_Enregistrements in list order and written by
    ''' Ecrire_Rapport; stays empty when the analysis throws.
    ''' </summary>
    Public Property Rapport As New List(Of EntreeRapport)
    ''' <summary>
    ''' Label/value totals appended after the insert loop; Ecrire_Rapport writes them all on one
    ''' line after the per-record lines.
    ''' </summary>
    Public Property Recap As New List(Of clsRecapRapport)

    ''' <summary>
    ''' Path of the file to import; its extension chooses the parser, and it is copied into every
    ''' report entry.
    ''' </summary>
    Public Property NomFichier As String
    ''' <summary>
    ''' Only the list matching Mode is filled by the parsers; the other stays empty, so
    ''' Valider_Enregistrements looping over both does no extra work.
    ''' </summary>
    Public Property LstBeneficiaires As New List(Of Beneficiaire)
    Public Property LstVirements As New List(Of Virement)
    Public Property Mode As EnumMode
    ''' <summary>
    ''' Only used to show progress while the report file is written.
    ''' </summary>
    Public Property frm As FormAttenteUtilisateur
    ''' <summary>
    ''' dtMCD is loaded here, before any record exists, because every Validate call reads it for
    ''' each field.
    ''' </summary>
    Public Sub New(ByRef frmPP As FormAttenteUtilisateur, strNomFichierPP As String, TypeImportPP As String)
        frm = frmPP
        NomFichier = strNomFichierPP
        ' Only the exact string "Bénéficiaires" selects payee mode; any other value, including a
        ' differently cased or unaccented spelling, selects transfer mode.
        Mode = If(TypeImportPP = "Bénéficiaires", EnumMode.Beneficiaires, EnumMode.Virements)

        dtMCD = General.remplirMCD(Path.Combine(Main.gstrCheminDonneesImp, "SE_VIRW.accdb"))
    End Sub

    ''' <summary>
    ''' Reads the CSV in two passes. First every kept line goes into an untyped DataTable whose
    ''' columns come from the first kept line. Then each row is turned into a record by matching
    ''' column names to property names through reflection.
    ''' </summary>
    Private Sub Analyse_Fichier_CSV()
        Dim dtTable As DataTable = New DataTable()
        Using myReader As StreamReader = New StreamReader(NomFichier)
            While Not myReader.EndOfStream
                Dim strLigne As String = myReader.ReadLine
                ' Lines that General.IsEmpty rejects are skipped everywhere, including before the
                ' header, so the header is the first line that passes this test.
                If General.IsEmpty(strLigne) Then Continue While
                ' No quoting is handled: a ';' inside a value splits it into two fields.
                Dim lstDonnees = strLigne.Split(";"c)
                ' The first kept line is taken as the header. It must contain the name column of
                ' the chosen mode, in any case, or the file is rejected before any row is read.
                ' Example: a payee file with header "benef_code;benef_rs;dob_rib" passes and gives
                ' columns BENEF_CODE, BENEF_RS and DOB_RIB.
                If dtTable.Columns.Count = 0 Then
                    Select Case Mode
                        Case EnumMode.Beneficiaires
                            If strLigne.ToUpper.Contains("BENEF_RS") = False Then
                                Throw New Exception("Format invalide")
                            End If
                        Case EnumMode.Virements
                            If strLigne.ToUpper.Contains("VIR_RS") = False Then
                                Throw New Exception("Format invalide")
                            End If
                    End Select
                    ' Columns are named in upper case so they can match the upper-case property
                    ' names. Two header fields with the same name make DataTable throw a
                    ' duplicate-name error, which aborts the analysis.
                    For i = 0 To lstDonnees.Length - 1
                        dtTable.Columns.Add(lstDonnees(i).ToUpper)
                    Next
                Else
                    ' Fields are stored by position. A row with fewer fields than the header
                    ' leaves the trailing columns as DBNull, and a row with more fields throws an
                    ' index error.
                    Dim dr As DataRow = dtTable.NewRow()
                    For i = 0 To lstDonnees.Length - 1
                        dr(i) = lstDonnees(i)
                    Next
                    dtTable.Rows.Add(dr)
                End If
            End While
        End Using
        ' rec is typed Object so one mapping loop serves both record types.
        Dim rec = New Object()
        For Each dRow As DataRow In dtTable.Rows
            If Mode = EnumMode.Beneficiaires Then
                rec = New Beneficiaire()
            Else
                rec = New Virement()
            End If
            ' Every column is compared with every property. Columns without a matching property
            ' are ignored, and properties without a matching column stay Nothing.
            Dim props = rec.GetType().GetProperties()
            For i As Integer = 0 To dtTable.Columns.Count - 1
                For j As Integer = 0 To props.Length - 1
                    If props(j).Name = General.TransformeCStr(dtTable.Columns(i).ColumnName, False, True) Then
                        Dim propI = rec.GetType().GetProperty(props(j).Name)
                        ' The cell goes through TransformeCStr before the conversion, so DBNull
                        ' cells from short rows reach that helper rather than ChangeType. All data
                        ' properties of both record classes are String, so ChangeType keeps the
                        ' text.
                        propI.SetValue(rec, Convert.ChangeType(General.TransformeCStr(dRow(i), False, True), propI.PropertyType), Nothing)
                    End If
                Next
            Next
            ' The target list is chosen by the record's type name; Add receives an Object and
            ' relies on a late-bound conversion to the list's element type.
            If rec.GetType().Name = GetType(Beneficiaire).Name Then
                LstBeneficiaires.Add(rec)
            Else
                LstVirements.Add(rec)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the fixed-width format. "06" lines are records, "03" lines carry a value date kept for
    ''' all following records, and every other line is ignored. Fields are cut at fixed offsets, so
    ''' a line too short for one of them makes Substring throw and aborts the whole analysis.
    ''' </summary>
    Private Sub Analyse_Fichier_Classique()
        Using myReader As StreamReader = New StreamReader(NomFichier)
            Dim strLigne As String
            ' Declared outside the loop so the date from the latest "03" line carries over to
            ' every later "06" line; before any "03" line, DATE_VALEUR is an empty string.
            Dim strCDirection As String = String.Empty
            Dim DATE_VALEUR As String = String.Empty
            Do While Not myReader.EndOfStream
                strLigne = myReader.ReadLine
                ' Lines shorter than two characters are skipped like any other non-"06" line. The
                ' first line read by the outer loop is tested here too, so a file may start
                ' directly with a "06" line.
                Do While Not strLigne.StartsWith("06", StringComparison.Ordinal)
                    ' The five characters at offset 25 of an "03" line hold the date; when they
                    ' are blank, the previous DATE_VALEUR is kept.
                    If strLigne.StartsWith("03", StringComparison.Ordinal) Then
                        strCDirection = Trim(strLigne.Substring(25, 5))
                        If General.IsEmpty(strCDirection) = False Then
                            Dim jj As String = TurboDLL.General.CutString(strCDirection, 2)
                            Dim mm As String = TurboDLL.General.CutString(strCDirection, 2, 2)
                            ' The year is rebuilt as "201" followed by one character of the field,
                            ' and DATE_VALEUR is then assembled as jj/mm/aa.
                            Dim aa As String = "201" & TurboDLL.General.CutString(strCDirection, 4, 1)

                            DATE_VALEUR = jj & "/" & mm & "/" & aa
                        End If
                    End If
                    strLigne = myReader.ReadLine
                    ' Reaching the end of the file while looking for the next "06" line ends the
                    ' method normally, and the records already read are kept.
                    If strLigne Is Nothing Then Exit Sub
                Loop

                ' The 24 characters at offset 54 hold the agency label. When blank, it is looked
                ' up from the five characters at 149 and at 86, the same offsets cut below as
                ' strCB and strCG.
                Dim strAgence = strLigne.Substring(54, 24).Trim
                If strAgence = String.Empty Then
                    strAgence = General.getLibelleAgence(strLigne.Substring(149, 5).Trim, strLigne.Substring(86, 5), True)
                End If
                Dim strCB As String = Trim(TurboDLL.General.CutString(strLigne, 149, 5))
                Dim strCG As String = Trim(TurboDLL.General.CutString(strLigne, 86, 5))
                Dim strCompte As String = Trim(TurboDLL.General.CutString(strLigne, 91, 11))
                ' The key is computed from strCB, strCG and strCompte followed by "00", and the
                ' RIB is rebuilt as those three parts plus the key. When the parts fill their
                ' widths of 5, 5 and 11 and the key has two characters, this gives the 23
                ' characters that Insert later splits at 0, 5, 10 and 21.
                Dim strCle As String = Main.GeneralGenererCleRib(strCB & strCG & strCompte & "00")
                ' Both record types read the same offsets: the 24 characters at 30 serve as both
                ' code and name, 12 at 18 as reference, 31 at 118 as label and 16 at 102 as
                ' amount.
                Select Case Mode
                    Case EnumMode.Beneficiaires
                        Dim rec As New Beneficiaire
                        rec.BENEF_CODE = TurboDLL.General.CutString(strLigne, 30, 24)
                        rec.BENEF_RS = TurboDLL.General.CutString(strLigne, 30, 24)
                        rec.BENEF_LIBELLE = TurboDLL.General.CutString(strLigne, 118, 31)
                        rec.BENEF_REF = TurboDLL.General.CutString(strLigne, 18, 12)
                        ' Double.Parse uses the current culture and throws on a blank or
                        ' non-numeric amount field, which aborts the analysis of the whole file;
                        ' LireMontant then receives the parsed number with 2 as its second
                        ' argument.
                        rec.BENEF_MONTANT = General.LireMontant(Double.Parse(TurboDLL.General.CutString(strLigne, 102, 16)), 2)
                        rec.DOB_RIB = strCB & strCG & strCompte & strCle
                        rec.DOB_AGENCE = strAgence
                        LstBeneficiaires.Add(rec)

                    Case EnumMode.Virements
                        Dim rec As New Virement
                        rec.BENEF_CODE = TurboDLL.General.CutString(strLigne, 30, 24)
                        rec.VIR_RS = TurboDLL.General.CutString(strLigne, 30, 24)
                        rec.VIR_LIBELLE = TurboDLL.General.CutString(strLigne, 118, 31)
                        rec.VIR_REF = TurboDLL.General.CutString(strLigne, 18, 12)
                        rec.VIR_MONTANT = General.LireMontant(Double.Parse(TurboDLL.General.CutString(strLigne, 102, 16)), 2)
                        rec.VIR_RIB = strCB & strCG & strCompte & strCle
                        rec.VIR_AGENCE = strAgence
                        ' Only transfers take the value date; a transfer read before any "03" line
                        ' gets an empty VIR_EXECUTION, which is left to the date check in
                        ' Validate.
                        rec.VIR_EXECUTION = DATE_VALEUR
                        LstVirements.Add(rec)
                End Select

            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Picks the parser from the extension, compared in lower case so ".CSV" also counts; any other
    ''' extension, or none, means fixed-width. A parser exception is rethrown with a French prefix
    ''' and only its inner message, so the stack trace Importer returns starts here.
    ''' </summary>
    Private Sub Analyse_Fichier()
        Try
            If System.IO.Path.GetExtension(NomFichier).ToLower = ".csv" Then
                Analyse_Fichier_CSV()
            Else
                Analyse_Fichier_Classique()
            End If

        Catch ex As Exception
            Throw New Exception("Erreur lors de l'analyse du fichier : " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Runs the four steps in order, each relying on the one before. Validate must check and flag
    ''' records before Insert, which skips invalid ones, and the report is written from the entries
    ''' and totals Inserer_Enregistrements builds. Returns "OK", or the message and stack trace of
    ''' the first exception, in which case the later steps do not run. A failed report write is only
    ''' logged and still yields "OK".
    ''' </summary>
    Public Function Importer() As String
        Try
            Analyse_Fichier()
            Valider_Enregistrements()
            Inserer_Enregistrements()
            Ecrire_Rapport()
        Catch ex As Exception
            Return ex.Message & vbNewLine & ex.StackTrace
        End Try
        Return "OK"
    End Function

    ''' <summary>
    ''' Appends to the report file in code page 1252, so lines from earlier runs are kept. Each
    ''' record gives one line: file name, four tabs, index, name, RIB, 1 or 0 for validity, an empty
    ''' column, the comment, then every message followed by '|'. The totals follow on one line of
    ''' "label:value#" pairs, such as "Nombre de virements ajoutés:3#".
    ''' </summary>
    Private Function Ecrire_Rapport() As Boolean
        Try
            Using write As New StreamWriter(Main.gstrCheminRapportImportation, True, Encoding.GetEncoding(1252))
                Dim i = -1
                For Each objEntree In Me.Rapport
                    i += 1
                    ' Progress is reported before each entry, with positions running from 0 to
                    ' Count - 1.
                    General.evoluerProgression(i, Me.Rapport.Count, frm)
                    Dim builder = New StringBuilder
                    builder.Append(objEntree.nomFichier).Append(StrDup(4, vbTab))
                    builder.Append(objEntree.intIndexLigne).Append(vbTab)
                    builder.Append(objEntree.raisonSociale).Append(vbTab)
                    builder.Append(objEntree.IBAN).Append(vbTab)
                    builder.Append(If(objEntree.isCorrect, "1", "0")).Append(vbTab)
                    builder.Append(vbTab)
                    builder.Append(objEntree.commentaire).Append(vbTab)
                    For Each message In objEntree.listeMessages
                        ' Each message, including the last, is followed by '|'. Messages "A" and
                        ' "B" therefore become "A|B|", where commentaire, built with Join, reads
                        ' "A|B".
                        builder.Append(message).Append("|")
                    Next
                    write.WriteLine(builder.ToString())
                Next
                Dim builder2 = New StringBuilder
                For Each objEntree In Me.Recap
                    builder2.Append(objEntree.cle).Append(":").Append(objEntree.valeur).Append("#")
                Next
                write.WriteLine(builder2.ToString())
            End Using
        Catch ex As Exception
            ' Any failure, including failing to open the file, is logged and turned into False
            ' rather than thrown, so it never reaches the catch in Importer.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'écriture du rapport : " & ex.Message & ex.StackTrace)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Validate catches its own exceptions, so a bad record never stops this step. The record is
    ''' marked invalid instead, and Insert later skips it.
    ''' </summary>
    Private Sub Valider_Enregistrements()
        For Each element In LstBeneficiaires
            element.Validate()
        Next
        For Each element In LstVirements
            element.Validate()
        Next
    End Sub

    ''' <summary>
    ''' Inserts each record of the current mode and builds one report entry per record. It counts
    ''' what was actually created through flags that Insert sets by reference, and the counts become
    ''' the Recap lines.
    ''' </summary>
    Private Sub Inserer_Enregistrements()
        Select Case Mode
            Case EnumMode.Beneficiaires
                Dim numBeneficiaireRattacheSociete = 0
                Dim numBeneficiaireAjoute = 0
                Dim numBeneficiaireRattacheGroupe = 0
                Dim numDomiciliationsAjoutees = 0
                Dim i = -1
                For Each element In LstBeneficiaires
                    i += 1
                    Dim ligneRapport = New EntreeRapport()
                    ligneRapport.BIC = element.DOB_AGENCE
                    ' commentaire is joined before Insert runs, so it holds only the messages
                    ' Validate left. listeMessages below is the record's own list, assigned after
                    ' Insert, so it also shows Insert's messages.
                    ligneRapport.commentaire = String.Join("|", element.lstErreurs.ToArray)
                    ligneRapport.raisonSociale = element.BENEF_RS
                    ligneRapport.nomFichier = NomFichier
                    ligneRapport.IBAN = element.DOB_RIB
                    ' The index is the record's zero-based position in the list, not a line number
                    ' of the file: blank CSV lines and non-"06" fixed-width lines are not counted.
                    ligneRapport.intIndexLigne = i

                    ' The flags start False for every record, so Insert only sets the steps that
                    ' happened; an invalid record leaves all four False.
                    Dim blnBeneficiaireAjoute = False
                    Dim blnBeneficiaireRattacheALaSociete = False
                    Dim blnDomiciliationAjoutee = False
                    Dim blnBeneficiaireRattacheAuGroupe = False

                    element.Insert(blnBeneficiaireAjoute, blnBeneficiaireRattacheALaSociete, blnDomiciliationAjoutee, blnBeneficiaireRattacheAuGroupe)


                    If blnBeneficiaireAjoute Then numBeneficiaireAjoute += 1
                    If blnDomiciliationAjoutee Then numDomiciliationsAjoutees += 1
                    If blnBeneficiaireRattacheALaSociete Then numBeneficiaireRattacheSociete += 1
                    If blnBeneficiaireRattacheAuGroupe Then numBeneficiaireRattacheGroupe += 1
                    ligneRapport.isCorrect = element.isValid
                    ligneRapport.listeMessages = element.lstErreurs

                    Rapport.Add(ligneRapport)
                Next

                ' Example: with three records where one payee was new and two already existed,
                ' this total reads "1".
                Recap.Add(New clsRecapRapport("Nombre de bénéficiaires ajoutés", CStr(numBeneficiaireAjoute)))
                Recap.Add(New clsRecapRapport("Nombre de bénéficiaires rattachés à la société", CStr(numBeneficiaireRattacheSociete)))
                Recap.Add(New clsRecapRapport("Nombre de bénéficiaires rattachés à un groupe", CStr(numBeneficiaireRattacheGroupe)))
                Recap.Add(New clsRecapRapport("Nombre de domiciliations ajoutées", CStr(numDomiciliationsAjoutees)))

            ' Same loop for transfers. The fourth flag reports the transfer row instead of a group
            ' link, so the totals count transfers and have no group line.
            Case EnumMode.Virements
                Dim numBeneficiaireRattacheSociete = 0
                Dim numBeneficiaireAjoute = 0
                Dim numDomiciliationsAjoutees = 0
                Dim numVirementsAjoutes = 0
                Dim i = -1
                For Each element In LstVirements
                    i += 1
                    Dim ligneRapport = New EntreeRapport()
                    ligneRapport.BIC = element.VIR_AGENCE
                    ligneRapport.commentaire = String.Join("|", element.lstErreurs.ToArray)
                    ligneRapport.raisonSociale = element.VIR_RS
                    ligneRapport.nomFichier = NomFichier
                    ligneRapport.IBAN = element.VIR_RIB
                    ligneRapport.intIndexLigne = i

                    Dim blnBeneficiaireAjoute = False
                    Dim blnBeneficiaireRattacheALaSociete = False
                    Dim blnDomiciliationAjoutee = False
                    Dim blnVirementAjoute = False

                    element.Insert(blnBeneficiaireAjoute, blnBeneficiaireRattacheALaSociete, blnDomiciliationAjoutee, blnVirementAjoute)

                    If blnBeneficiaireAjoute Then numBeneficiaireAjoute += 1
                    If blnDomiciliationAjoutee Then numDomiciliationsAjoutees += 1
                    If blnVirementAjoute Then numVirementsAjoutes += 1
                    If blnBeneficiaireRattacheALaSociete Then numBeneficiaireRattacheSociete += 1
                    ligneRapport.isCorrect = element.isValid
                    ligneRapport.listeMessages = element.lstErreurs
                    Rapport.Add(ligneRapport)
                Next
                Recap.Add(New clsRecapRapport("Nombre de bénéficiaires ajoutés", CStr(numBeneficiaireAjoute)))
                Recap.Add(New clsRecapRapport("Nombre de bénéficiaires rattachés à la société", CStr(numBeneficiaireRattacheSociete)))
                Recap.Add(New clsRecapRapport("Nombre de domiciliations ajoutées", CStr(numDomiciliationsAjoutees)))
                Recap.Add(New clsRecapRapport("Nombre de virements ajoutés", CStr(numVirementsAjoutes)))

        End Select
    End Sub

    ''' <summary>
    ''' A payee record. CSV columns map onto these properties by name, and the fixed-width parser
    ''' fills a subset. Validate checks the fields and sets defaults, and Insert writes the payee,
    ''' its company link, its account and an optional group link.
    ''' </summary>
    Public Class Beneficiaire
        Public Property BENEF_CODE As String
        Public Property BENEF_RS As String
        Public Property BENEF_AD1 As String
        Public Property BENEF_AD2 As String
        Public Property BENEF_CP As String
        Public Property BENEF_VILLE As String
        Public Property BENEF_TEL As String
        Public Property DOB_RIB As String
        Public Property DOB_AGENCE As String
        Public Property BENEF_REPERE As String
        Public Property BENEF_MONTANT As String
        Public Property BENEF_MONNAIE As String
        Public Property BENEF_LIBELLE As String
        Public Property BENEF_REF As String
        ''' <summary>
        ''' Holds both error and progress messages, such as "Ajout du beneficiaire"; it is what the
        ''' report prints for this record.
        ''' </summary>
        Public Property lstErreurs As New List(Of String)
        ''' <summary>
        ''' Starts True. Validate or a failed insert step sets it False, and Insert does nothing for
        ''' a record that is already False.
        ''' </summary>
        Public Property isValid As Boolean = True
        ''' <summary>
        ''' Passes every field through Patterns.Clean against dtMCD, then applies required-field
        ''' rules and defaults. Any exception raised inside, including the one raised when cleaning
        ''' reported problems, is caught. Its message is added to the record and the record is
        ''' marked invalid.
        ''' </summary>
        Public Sub Validate()
            Try
                ' This local list, declared inside the Try, collects the cleaning messages and
                ' hides the property of the same name. In the Catch block, lstErreurs again means
                ' the property, so the cleaning messages reach the record only through the
                ' exception text.
                Dim lstErreurs = New List(Of String)
                BENEF_AD1 = Patterns.Clean(BENEF_AD1, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_AD1", Importation.dtMCD, lstErreurs)
                BENEF_AD2 = Patterns.Clean(BENEF_AD2, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_AD2", Importation.dtMCD, lstErreurs)
                BENEF_CODE = Patterns.Clean(BENEF_CODE, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_CODE", Importation.dtMCD, lstErreurs)
                BENEF_CP = Patterns.Clean(BENEF_CP, Patterns.TypeDonneeAttendu.type_code_postal, "BENEF_CP", Importation.dtMCD, lstErreurs)
                BENEF_LIBELLE = Patterns.Clean(BENEF_LIBELLE, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_LIBELLE", Importation.dtMCD, lstErreurs)
                ' The currency is always set to "E", whatever the file gave.
                BENEF_MONNAIE = "E"
                BENEF_MONTANT = Patterns.Clean(BENEF_MONTANT, Patterns.TypeDonneeAttendu.type_montant_positif, "BENEF_MONTANT", Importation.dtMCD, lstErreurs)
                BENEF_REF = Patterns.Clean(BENEF_REF, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_REF", Importation.dtMCD, lstErreurs)
                BENEF_REPERE = Patterns.Clean(BENEF_REPERE, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_REPERE", Importation.dtMCD, lstErreurs)
                BENEF_RS = Patterns.Clean(BENEF_RS, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_RS", Importation.dtMCD, lstErreurs)
                BENEF_TEL = Patterns.Clean(BENEF_TEL, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_TEL", Importation.dtMCD, lstErreurs)
                BENEF_VILLE = Patterns.Clean(BENEF_VILLE, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_VILLE", Importation.dtMCD, lstErreurs)
                DOB_AGENCE = Patterns.Clean(DOB_AGENCE, Patterns.TypeDonneeAttendu.type_string_alphanum, "DOB_AGENCE", Importation.dtMCD, lstErreurs)
                DOB_RIB = Patterns.Clean(DOB_RIB, Patterns.TypeDonneeAttendu.type_rib, "DOB_RIB", Importation.dtMCD, lstErreurs)

                ' Every field is cleaned before any is rejected, so one exception reports all
                ' cleaning problems at once, one per line.
                If lstErreurs.Count > 0 Then
                    Throw New Exception("Erreur lors du formatage des champs : " & vbNewLine & String.Join(vbNewLine, lstErreurs.ToArray))
                End If

                ' Only Nothing is rejected here; whether an empty code reaches this point depends
                ' on what Patterns.Clean returns for it.
                If BENEF_CODE Is Nothing Then
                    Throw New Exception("Code bénéficiaire absent")
                End If

                ' A missing name falls back to the code, so once the code is present the inserted
                ' payee always has a name.
                If BENEF_RS Is Nothing Then
                    BENEF_RS = BENEF_CODE
                End If

                If DOB_RIB Is Nothing Then
                    Throw New Exception("RIB absent")
                End If

                ' With no agency given, it is looked up from the first five and the next five
                ' characters of the RIB, the parts Insert stores as strCB and strCG.
                If General.IsEmpty(DOB_AGENCE) Then
                    Dim CB As String = TurboDLL.General.CutString(DOB_RIB, 5)
                    Dim CG As String = TurboDLL.General.CutString(DOB_RIB, 5, 5)
                    Dim nomBanque As String = Nothing
                    DOB_AGENCE = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(CB, CG, nomBanque)
                End If
                ' If the lookup also yields nothing, a label is built from the RIB, so the agency
                ' is never empty after validation passes this point.
                If General.IsEmpty(DOB_AGENCE) Then
                    DOB_AGENCE = "AGENCE " & TurboDLL.General.CutString(DOB_RIB, 10)
                End If

                ' A payee with a repère but no amount gets "1", since the group link stores an
                ' amount; a payee without a repère keeps its amount as cleaned.
                If General.IsEmpty(BENEF_REPERE) = False Then
                    If General.IsEmpty(BENEF_MONTANT) Then
                        BENEF_MONTANT = "1"
                    End If
                End If
            Catch ex As Exception
                lstErreurs.Add(ex.Message)
                isValid = False
            End Try
        End Sub

        ''' <summary>
        ''' Writes the payee in up to four steps against the transfer module's database: find or
        ''' insert the payee by code, link it to the current company, find or insert its account,
        ''' and link it to a group when a repère is set. Each step first checks whether its row
        ''' exists and adds a message either way. The first failing insert marks the record invalid
        ''' and stops; earlier steps are not undone here.
        ''' </summary>
        Public Sub Insert(ByRef blnBeneficiaireAjoute As Boolean, ByRef blnBeneficiaireRattacheALaSociete As Boolean, ByRef blnDomiciliationAjoutee As Boolean, ByRef blnBeneficiaireRattacheAuGroupe As Boolean)
            If Not Me.isValid Then Return
            Dim strIdBenef As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "BENEFICIAIRE", "ID_BENEF", "BENEF_CODE ='" & TurboDLL.General.CleanSqlArgument(Me.BENEF_CODE) & "'", "", Nothing))
            Dim blnJeDoisInsererDomiciliation = False
            ' The RIB is split by position into four parts, at offsets 0, 5, 10 and 21 with
            ' lengths 5, 5, 11 and 2.
            Dim strCB As String = TurboDLL.General.CutString(DOB_RIB, 5)
            Dim strCG As String = TurboDLL.General.CutString(DOB_RIB, 5, 5)
            Dim strCompte As String = TurboDLL.General.CutString(DOB_RIB, 10, 11)
            Dim strCleRib As String = TurboDLL.General.CutString(DOB_RIB, 21, 2)
            ' A new payee cannot have an account yet, so the account insert below is forced
            ' without a lookup.
            If General.IsEmpty(strIdBenef) Then
                blnJeDoisInsererDomiciliation = True
                Dim reqInsertBenef = New CLSRequeteInsert("BENEFICIAIRE")
                reqInsertBenef.add("BENEF_CODE", Me.BENEF_CODE, 0, True, "", False)
                reqInsertBenef.addBrut("BENEF_RS", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_RS) & "'")
                reqInsertBenef.addBrut("BENEF_AD1", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_AD1) & "'")
                reqInsertBenef.addBrut("BENEF_AD2", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_AD2) & "'")
                reqInsertBenef.addBrut("BENEF_CP", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_CP) & "'")
                reqInsertBenef.addBrut("BENEF_VILLE", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_VILLE) & "'")
                reqInsertBenef.addBrut("BENEF_TEL", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_TEL) & "'")

                Dim strMsgErreurBenef = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsertBenef.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    Me.lstErreurs.Add("Ajout du beneficiaire")
                    blnBeneficiaireAjoute = True
                    ' The new id is read right after the payee insert and before any other insert,
                    ' because the helper returns the last inserted id.
                    strIdBenef = General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), -1), False, True)
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion du bénéficiaire : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If
            Else
                Me.lstErreurs.Add("Beneficiaire déjà présent")
            End If

            ' The company number in Main.gstrNumSocImp and the payee id go into the condition
            ' unquoted, so both are expected to be numeric.
            Dim strIdSocieteBeneficiaire As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "SOCIETE_BENEFICIAIRE", "ID_BENEF", "SOC_CODE = " & Main.gstrNumSocImp & " AND ID_BENEF = " & strIdBenef, "", Nothing))
            If strIdSocieteBeneficiaire Is Nothing Then
                Dim reqInsert = New CLSRequeteInsert("SOCIETE_BENEFICIAIRE")
                reqInsert.addInteger("SOC_CODE", Main.gstrNumSocImp)
                reqInsert.addInteger("ID_BENEF", strIdBenef)
                Dim strMsgErreurBenef = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    Me.lstErreurs.Add("Rattachement à la société")
                    blnBeneficiaireRattacheALaSociete = True
                Else
                    Me.lstErreurs.Add("Erreur lors du rattachement du bénéficiaire à la société : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If
            Else
                Me.lstErreurs.Add("Beneficiaire déjà rattaché à la société")
            End If

            Dim doitInserer As Boolean = False
            Dim strIdDomiciliationBeneficiaire = String.Empty
            If blnJeDoisInsererDomiciliation Then
                doitInserer = True
            Else
                ' An existing payee may already have this account. The lookup matches all four RIB
                ' parts and the payee id, so the same account held by another payee does not
                ' count.
                strIdDomiciliationBeneficiaire = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "DOMICILIATION_BENEFICIAIRE", "DOB_CODE",
                                                                                         "DOB_CB = '" & TurboDLL.General.CleanSqlArgument(strCB) & "'" &
                                                                                         " AND DOB_CG = '" & TurboDLL.General.CleanSqlArgument(strCG) & "'" &
                                                                                         " AND DOB_COMPTE = '" & TurboDLL.General.CleanSqlArgument(strCompte) & "'" &
                                                                                         " AND DOB_CLERIB = '" & TurboDLL.General.CleanSqlArgument(strCleRib) & "'" &
                                                                                         " AND ID_BENEF = " & strIdBenef, "", Nothing))
                If General.IsEmpty(strIdDomiciliationBeneficiaire) Then
                    doitInserer = True
                Else
                    Me.lstErreurs.Add("Domiciliation déjà présente pour ce bénéficiaire")
                End If
            End If

            If doitInserer Then
                Dim reqInsert = New CLSRequeteInsert("DOMICILIATION_BENEFICIAIRE")
                reqInsert.addInteger("ID_BENEF", strIdBenef)
                reqInsert.addBrut("DOB_CB", "'" & TurboDLL.General.CleanSqlArgument(strCB) & "'")
                reqInsert.addBrut("DOB_CG", "'" & TurboDLL.General.CleanSqlArgument(strCG) & "'")
                reqInsert.addBrut("DOB_COMPTE", "'" & TurboDLL.General.CleanSqlArgument(strCompte) & "'")
                reqInsert.addBrut("DOB_CLERIB", "'" & TurboDLL.General.CleanSqlArgument(strCleRib) & "'")
                reqInsert.addBrut("DOB_AGENCE", "'" & TurboDLL.General.CleanSqlArgument(Me.DOB_AGENCE) & "'")
                Dim strMsgErreurBenef = String.Empty

                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    blnDomiciliationAjoutee = True
                    Me.lstErreurs.Add("Ajout de la domiciliation")
                    ' The new account id is needed for the group link below; when the account
                    ' already existed, the id comes from the lookup above instead.
                    strIdDomiciliationBeneficiaire = General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), -1), False, True)

                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion de la domiciliation : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If

            End If

            'Rattachement du bénéficiaire au groupe donné
            Dim inserer_Comptage = False
            ' Group linking happens only when a repère is set. An existing link for the same
            ' payee, account and repère is reported and not inserted again.
            If General.IsEmpty(Me.BENEF_REPERE) = False Then
                Dim strIdRepere As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "REPERE_BENEFICIAIRE", "ID_BENEF",
                                                                               "ID_BENEF = " & strIdBenef &
                                                                               " AND DOB_CODE= " & strIdDomiciliationBeneficiaire &
                                                                               " AND BENEF_REPERE = '" & TurboDLL.General.CleanSqlArgument(Me.BENEF_REPERE) & "'", "", Nothing))
                If strIdRepere IsNot Nothing Then
                    Me.lstErreurs.Add("Bénéficiaire déjà rattaché au groupe '" & TurboDLL.General.CleanSqlArgument(Me.BENEF_REPERE) & "'")
                Else
                    inserer_Comptage = True
                End If
            End If

            If inserer_Comptage Then

                Dim reqInsert = New CLSRequeteInsert("REPERE_BENEFICIAIRE")
                reqInsert.addBrut("ID_BENEF", strIdBenef)
                reqInsert.addBrut("DOB_CODE", strIdDomiciliationBeneficiaire)
                reqInsert.addBrut("BENEF_REPERE", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_REPERE) & "'")
                ' The amount, which Validate set to "1" when it was missing, is stored on the
                ' group link along with the label, the reference and the fixed currency.
                reqInsert.addMontant("BENEF_MONTANT", Me.BENEF_MONTANT)
                reqInsert.add("BENEF_MONNAIE", "E", 0, True, "", False)
                reqInsert.addBrut("BENEF_LIBELLE", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_LIBELLE) & "'")
                reqInsert.addBrut("BENEF_REF", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_REF) & "'")
                Dim strMsgErreurBenef = String.Empty

                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    blnBeneficiaireRattacheAuGroupe = True
                    Me.lstErreurs.Add("Rattachement au groupe '" & TurboDLL.General.CleanSqlArgument(Me.BENEF_REPERE) & "'")
                Else
                    Me.lstErreurs.Add("Erreur lors du rattachement au groupe '" & Me.BENEF_REPERE & "' : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If

            End If
        End Sub

    End Class

    ''' <summary>
    ''' A transfer record, handled like Beneficiaire but with a value date and a required amount.
    ''' Its Insert ends by writing the transfer itself, using the payee and account ids found or
    ''' created before it.
    ''' </summary>
    Public Class Virement
        Public Property BENEF_CODE As String
        Public Property VIR_RS As String
        Public Property VIR_AD1 As String
        Public Property VIR_AD2 As String
        Public Property VIR_CP As String
        Public Property VIR_VILLE As String
        Public Property VIR_TEL As String
        Public Property VIR_RIB As String
        Public Property VIR_AGENCE As String
        Public Property VIR_MONTANT As String
        Public Property VIR_MONNAIE As String
        Public Property VIR_LIBELLE As String
        Public Property VIR_REF As String
        Public Property VIR_EXECUTION As String
        Public Property lstErreurs As New List(Of String)
        Public Property isValid As Boolean = True
        ''' <summary>
        ''' Same rules as Beneficiaire.Validate, plus a date check on VIR_EXECUTION and a required
        ''' amount; the amount default of the group case does not apply here.
        ''' </summary>
        Public Sub Validate()
            Try
                Dim lstErreurs = New List(Of String)
                VIR_AD1 = Patterns.Clean(VIR_AD1, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_AD1", Importation.dtMCD, lstErreurs)
                VIR_AD2 = Patterns.Clean(VIR_AD2, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_AD2", Importation.dtMCD, lstErreurs)
                BENEF_CODE = Patterns.Clean(BENEF_CODE, Patterns.TypeDonneeAttendu.type_string_alphanum, "BENEF_CODE", Importation.dtMCD, lstErreurs)
                VIR_CP = Patterns.Clean(VIR_CP, Patterns.TypeDonneeAttendu.type_code_postal, "VIR_CP", Importation.dtMCD, lstErreurs)
                VIR_LIBELLE = Patterns.Clean(VIR_LIBELLE, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_LIBELLE", Importation.dtMCD, lstErreurs)
                VIR_MONNAIE = "E"
                VIR_MONTANT = Patterns.Clean(VIR_MONTANT, Patterns.TypeDonneeAttendu.type_montant_positif, "VIR_MONTANT", Importation.dtMCD, lstErreurs)
                VIR_REF = Patterns.Clean(VIR_REF, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_REF", Importation.dtMCD, lstErreurs)
                VIR_RS = Patterns.Clean(VIR_RS, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_RS", Importation.dtMCD, lstErreurs)
                VIR_TEL = Patterns.Clean(VIR_TEL, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_TEL", Importation.dtMCD, lstErreurs)
                VIR_VILLE = Patterns.Clean(VIR_VILLE, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_VILLE", Importation.dtMCD, lstErreurs)
                VIR_AGENCE = Patterns.Clean(VIR_AGENCE, Patterns.TypeDonneeAttendu.type_string_alphanum, "VIR_AGENCE", Importation.dtMCD, lstErreurs)
                ' This is cleaned as type_rib, as Beneficiaire cleans DOB_RIB.
                VIR_RIB = Patterns.Clean(VIR_RIB, Patterns.TypeDonneeAttendu.type_rib, "VIR_RIB", Importation.dtMCD, lstErreurs)
                ' In the fixed-width format this holds the date from the latest "03" line, or an
                ' empty string if none came first.
                VIR_EXECUTION = Patterns.Clean(VIR_EXECUTION, Patterns.TypeDonneeAttendu.type_date, "VIR_EXECUTION", Importation.dtMCD, lstErreurs)

                If lstErreurs.Count > 0 Then
                    Throw New Exception("Erreur lors du formatage des champs : " & vbNewLine & String.Join(vbNewLine, lstErreurs.ToArray))
                End If

                If BENEF_CODE Is Nothing Then
                    Throw New Exception("Code bénéficiaire absent")
                End If

                If VIR_RS Is Nothing Then
                    VIR_RS = BENEF_CODE
                End If

                If VIR_RIB Is Nothing Then
                    Throw New Exception("RIB absent")
                End If

                If General.IsEmpty(VIR_AGENCE) Then
                    Dim CB As String = TurboDLL.General.CutString(VIR_RIB, 5)
                    Dim CG As String = TurboDLL.General.CutString(VIR_RIB, 5, 5)
                    Dim nomBanque As String = Nothing
                    VIR_AGENCE = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(CB, CG, nomBanque)
                End If
                If General.IsEmpty(VIR_AGENCE) Then
                    VIR_AGENCE = "AGENCE " & TurboDLL.General.CutString(VIR_RIB, 10)
                End If

                ' Checked last, after the agency defaults, so a record rejected for a missing
                ' amount still has VIR_AGENCE filled.
                If VIR_MONTANT Is Nothing Then
                    Throw New Exception("Montant absent")
                End If

            Catch ex As Exception
                lstErreurs.Add(ex.Message)
                isValid = False
            End Try

        End Sub

        ''' <summary>
        ''' Runs the payee, company-link and account steps of Beneficiaire.Insert, then inserts the
        ''' transfer; there is no group step. Unlike Beneficiaire.Insert, creating the payee adds no
        ''' success message.
        ''' </summary>
        Public Sub Insert(ByRef blnBeneficiaireAjoute As Boolean, ByRef blnBeneficiaireRattacheALaSociete As Boolean, ByRef blnDomiciliationAjoutee As Boolean, ByRef blnVirementAjoute As Boolean)
            If Not Me.isValid Then Return
            Dim strIdBenef As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "BENEFICIAIRE", "ID_BENEF", "BENEF_CODE ='" & TurboDLL.General.CleanSqlArgument(Me.BENEF_CODE) & "'", "", Nothing))
            Dim strIdDomiciliationBeneficiaire = String.Empty
            Dim strCB As String = TurboDLL.General.CutString(VIR_RIB, 5)
            Dim strCG As String = TurboDLL.General.CutString(VIR_RIB, 5, 5)
            Dim strCompte As String = TurboDLL.General.CutString(VIR_RIB, 10, 11)
            Dim strCleRib As String = TurboDLL.General.CutString(VIR_RIB, 21, 2)

            Dim blnJeDoisInsererDomiciliation = False
            If General.IsEmpty(strIdBenef) Then
                blnJeDoisInsererDomiciliation = True
                Dim reqInsert = New CLSRequeteInsert("BENEFICIAIRE")
                reqInsert.add("BENEF_CODE", Me.BENEF_CODE, 0, True, "", False)
                reqInsert.addBrut("BENEF_RS", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_RS) & "'")
                reqInsert.addBrut("BENEF_AD1", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AD1) & "'")
                reqInsert.addBrut("BENEF_AD2", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AD2) & "'")
                reqInsert.addBrut("BENEF_CP", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_CP) & "'")
                reqInsert.addBrut("BENEF_VILLE", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_VILLE) & "'")
                reqInsert.addBrut("BENEF_TEL", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_TEL) & "'")
                Dim strMsgErreurBenef = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    blnBeneficiaireAjoute = True
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion du bénéficiaire : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If
                ' Reached only after a successful insert, since the failure branch returns; the id
                ' must be read before the next insert.
                strIdBenef = General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), -1), False, True)
            Else
                Me.lstErreurs.Add("Bénéficiaire déjà présent")
            End If

            Dim strIdSocieteBeneficiaire As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "SOCIETE_BENEFICIAIRE", "ID_BENEF", "SOC_CODE = " & Main.gstrNumSocImp & " AND ID_BENEF = " & strIdBenef, "", Nothing))
            If strIdSocieteBeneficiaire Is Nothing Then
                Dim reqInsert = New CLSRequeteInsert("SOCIETE_BENEFICIAIRE")
                reqInsert.addInteger("SOC_CODE", Main.gstrNumSocImp)
                reqInsert.addInteger("ID_BENEF", strIdBenef)
                Dim strMsgErreurBenef = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    Me.lstErreurs.Add("Rattachement à la société")
                    blnBeneficiaireRattacheALaSociete = True
                Else
                    Me.lstErreurs.Add("Erreur lors du rattachement du bénéficiaire à la société : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If
            Else
                Me.lstErreurs.Add("Bénéficiaire déjà rattaché à la société")
            End If

            Dim doitInserer = False
            If blnJeDoisInsererDomiciliation Then
                doitInserer = True
            Else
                ' Same four-part account lookup; the DOB_CODE it finds is the one the transfer row
                ' refers to.
                strIdDomiciliationBeneficiaire = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), "DOMICILIATION_BENEFICIAIRE", "DOB_CODE",
                                                                                         "DOB_CB = '" & TurboDLL.General.CleanSqlArgument(strCB) & "'" &
                                                                                         " AND DOB_CG = '" & TurboDLL.General.CleanSqlArgument(strCG) & "'" &
                                                                                         " AND DOB_COMPTE = '" & TurboDLL.General.CleanSqlArgument(strCompte) & "'" &
                                                                                         " AND DOB_CLERIB = '" & TurboDLL.General.CleanSqlArgument(strCleRib) & "'" &
                                                                                         " AND ID_BENEF = " & strIdBenef, "", Nothing))
                If General.IsEmpty(strIdDomiciliationBeneficiaire) Then
                    doitInserer = True
                Else
                    Me.lstErreurs.Add("Domiciliation déjà présente")
                End If
            End If

            If doitInserer Then
                Dim reqInsert = New CLSRequeteInsert("DOMICILIATION_BENEFICIAIRE")
                reqInsert.addInteger("ID_BENEF", strIdBenef)
                reqInsert.addBrut("DOB_CB", "'" & TurboDLL.General.CleanSqlArgument(strCB) & "'")
                reqInsert.addBrut("DOB_CG", "'" & TurboDLL.General.CleanSqlArgument(strCG) & "'")
                reqInsert.addBrut("DOB_COMPTE", "'" & TurboDLL.General.CleanSqlArgument(strCompte) & "'")
                reqInsert.addBrut("DOB_CLERIB", "'" & TurboDLL.General.CleanSqlArgument(strCleRib) & "'")
                reqInsert.addBrut("DOB_AGENCE", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AGENCE) & "'")
                Dim strMsgErreurBenef = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurBenef) Then
                    Me.lstErreurs.Add("Ajout de la domiciliation")
                    blnDomiciliationAjoutee = True
                    ' This id is converted with CStr rather than TransformeCStr, then used as the
                    ' DOB_CODE of the transfer.
                    strIdDomiciliationBeneficiaire = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), -1))
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion de la domiciliation : " & strMsgErreurBenef)
                    Me.isValid = False
                    Return
                End If
            End If

            'Ajout du virement
            If Me.isValid Then

                ' The transfer row stores the payee's name and address and the split RIB itself,
                ' alongside the payee and account ids.
                Dim reqInsert = New CLSRequeteInsert("VIREMENT")
                reqInsert.addInteger("SOC_CODE", Main.gstrNumSocImp)
                reqInsert.addInteger("DOB_CODE", strIdDomiciliationBeneficiaire)
                reqInsert.addBrut("BENEF_CODE", "'" & TurboDLL.General.CleanSqlArgument(Me.BENEF_CODE) & "'")
                reqInsert.addInteger("ID_BENEF", strIdBenef)
                reqInsert.addMontant("VIR_MONTANT", Me.VIR_MONTANT)
                reqInsert.add("VIR_MONNAIE", "E", 0, True, "", False)
                reqInsert.addBrut("VIR_LIBELLE", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_LIBELLE) & "'")
                reqInsert.addBrut("VIR_REF", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_REF) & "'")
                ' The value date is passed to addDate as the string left after the date check in
                ' Validate.
                reqInsert.addDate("VIR_EXECUTION", Me.VIR_EXECUTION)
                reqInsert.addBrut("VIR_RS", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_RS) & "'")
                reqInsert.addBrut("VIR_AD1", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AD1) & "'")
                reqInsert.addBrut("VIR_AD2", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AD2) & "'")
                reqInsert.addBrut("VIR_CP", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_CP) & "'")
                reqInsert.addBrut("VIR_VILLE", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_VILLE) & "'")
                reqInsert.addBrut("VIR_TEL", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_TEL) & "'")
                reqInsert.addBrut("VIR_CB", "'" & TurboDLL.General.CleanSqlArgument(strCB) & "'")
                reqInsert.addBrut("VIR_CG", "'" & TurboDLL.General.CleanSqlArgument(strCG) & "'")
                reqInsert.addBrut("VIR_COMPTE", "'" & TurboDLL.General.CleanSqlArgument(strCompte) & "'")
                reqInsert.addBrut("VIR_CLERIB", "'" & TurboDLL.General.CleanSqlArgument(strCleRib) & "'")
                reqInsert.addBrut("VIR_AGENCE", "'" & TurboDLL.General.CleanSqlArgument(Me.VIR_AGENCE) & "'")

                Dim strMsgErreurVirement = String.Empty
                If TurboDLL.BaseDeDonnees.AddRequeteTransaction(reqInsert.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD(), True, strMsgErreurVirement) Then
                    Me.lstErreurs.Add("Ajout du virement")
                    blnVirementAjoute = True
                Else
                    Me.lstErreurs.Add("Erreur lors de l'insertion du virement : " & strMsgErreurVirement)
                    Me.isValid = False
                    Return
                End If

            End If
        End Sub

    End Class

    ''' <summary>
    ''' Every branch on Mode in this class handles exactly these two values.
    ''' </summary>
    Public Enum EnumMode
        Beneficiaires = 0
        Virements = 1
    End Enum

End Class

End Namespace
