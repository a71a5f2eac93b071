' Reads a text file of accounting entries line by line and turns each line into a row of the
' shared DataTableEcritures, following one of several layouts: a custom column layout, a delimited
' layout or a fixed-width layout. It then opens a preview dialog and, once that dialog is
' accepted, renames the source file to .BAK. Account and operation codes read from the file are
' translated into internal codes through gDictionaryComptes and gDictionaryOperations. These two
' dictionaries are loaded from, and saved back to, an XML file in the data folder. An unknown code
' opens a selection dialog, and an Abort from that dialog throws the
' strProcessAnnuleParUtilisateur message, which every catch block passes upward. All state lives
' in module-level fields, so InitialisationDesChamps must run before parsing, and gIntLigne must
' hold the current 1-based line number because the parser reads it to drop header lines.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports SuiteEntreprise.Serialisation

Public Module IntegrationEcrituresComptables

    ''' <summary>
    ''' DataTable.Clone copies only the schema, so this table starts with the preview form's columns
    ''' and no rows. RecupChampsEcritureAsDatarow builds its rows with NewRow, so they share this
    ''' schema; IntegrerFichier adds them and InitialisationDesChamps empties the table.
    ''' </summary>
    Public DataTableEcritures As DataTable = FormApercuIntegration.DataTable1.Clone
    ''' <summary>
    ''' Maps each ECR_CODEOPE of the OPERATION table to its ECR_LIBOPE label. AssocierOperation pads
    ''' a one-character key to two characters before looking it up, so the keys are expected in
    ''' two-character form.
    ''' </summary>
    Public DictionaryOperations As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps SOC_CODE to SOC_NOM. AssocierSociete reaches it through DictionaryCompteSociete to show
    ''' the company of an account.
    ''' </summary>
    Public DictionarySociete As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Maps DOS_CODE to DOS_INTITULE. The Integer overload of associerCompte reads it to fill the
    ''' account label of a parsed row.
    ''' </summary>
    Public DictionaryCompte As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Cleared at each initialisation and passed to the preview dialog opened by IntegrerFichier.
    ''' </summary>
    Public glisteEcritures As New List(Of CLSEcritureComptable)
    ''' <summary>
    ''' 1-based number of the last line read. IntegrerFichier increments it before parsing each
    ''' line, and RecupChampsEcritureAsDatarow compares it with 1 to drop a header line.
    ''' isFichierEcritureComptableIntegrable therefore sets it to 1 or 2 before testing a single
    ''' line.
    ''' </summary>
    Public gIntLigne As Integer = 0
    ''' <summary>
    ''' Number of whole percentage points already reported to the waiting form. It grows by one per
    ''' report, which keeps the progress updates to roughly one per percent.
    ''' </summary>
    Public gPourcent As Double = 0
    ''' <summary>
    ''' Emptied by InitialisationDesChamps along with the other per-run collections.
    ''' </summary>
    Public gListeSQLTransaction As New List(Of String)
    ''' <summary>
    ''' Settings of a custom ("Spécifique") format. They are serialised to XML and stored
    ''' base64-encoded in the DisplayExpression of the format's datatableCustom;
    ''' RecupChampsEcritureAsEcriture decodes them back into this class.
    ''' </summary>
    Public Class IntegrationEcrituresComptablesElementsABackuperDansLeXML

        ''' <summary>
        ''' Holds "Point virgule", "Virgule", "Tabulation", "Espace" or "Fixe". The parsers map the
        ''' first four to ";", ",", a tab and a space, and use any other value as the literal
        ''' delimiter. "Fixe" switches to slicing at ListeDelimiteurs.
        ''' </summary>
        Public separateurDeDonnees As String
        ''' <summary>
        ''' Date pattern written with the French letters a, j and m. The parsers turn it into .NET
        ''' letters, so "jj/mm/aaaa" becomes "dd/MM/yyyy".
        ''' </summary>
        Public FormatDate As String

        ''' <summary>
        ''' Text that marks a debit line in the "Débit/Crédit" column. RecupChampsEcritureAsDatarow
        ''' writes "D" here when it is empty.
        ''' </summary>
        Public IndicateurDebit As String
        ''' <summary>
        ''' Text that marks a credit line. RecupChampsEcritureAsDatarow writes "C" here when it is
        ''' empty.
        ''' </summary>
        Public IndicateurCredit As String
        ''' <summary>
        ''' Character offsets of the internal column boundaries of a "Fixe" layout. The parsers add
        ''' 0 and the line length, then sort, so the order stored here does not matter.
        ''' </summary>
        Public ListeDelimiteurs As New List(Of Integer)

        ''' <summary>
        ''' True when the first line of the file holds column titles and must not be parsed as an
        ''' entry.
        ''' </summary>
        Public PresenceLigneEnEte As Boolean

    End Class

    ''' <summary>
    ''' Text of the line currently being parsed; reset to empty at each initialisation.
    ''' </summary>
    Public strDonnees As String = String.Empty
    ''' <summary>
    ''' When False, associerCompte and associerCodeOpe open no dialog and return 1 for every code.
    ''' </summary>
    Public gblnAfficherPopupAssociationCompteOuOperation As Boolean = True
    ''' <summary>
    ''' When True, an operation code missing from gDictionaryOperations no longer opens the
    ''' selection dialog.
    ''' </summary>
    Public gblnMemoriserRattacherLesCodesOpe As Boolean = False
    ''' <summary>
    ''' When True, an account code missing from gDictionaryComptes no longer opens the selection
    ''' dialog.
    ''' </summary>
    Public gblnMemoriserRattacherAAucunCompte As Boolean = False

    ''' <summary>
    ''' Used as a marker for a user cancel. arreterIntegration throws an exception carrying this
    ''' text, and each catch block compares ex.Message with it so the cancel passes through handlers
    ''' that otherwise swallow errors.
    ''' </summary>
    Public strProcessAnnuleParUtilisateur As String = "Process arrêté par l'utilisateur"

    ''' <summary>
    ''' File account code mapped to an internal DOS_CODE kept as text. RemplirAssociations replaces
    ''' this instance with the one held by the Definition of the current data folder.
    ''' </summary>
    Public gDictionaryComptes As New SerializableDictionary(Of String, String)
    ''' <summary>
    ''' File operation code mapped to an internal code, such as a number or one of A1..B6. It is
    ''' loaded and saved together with gDictionaryComptes.
    ''' </summary>
    Public gDictionaryOperations As New SerializableDictionary(Of String, String)

    ''' <summary>
    ''' Maps DOS_CODE to the SOC_CODE it belongs to, so that an account row can show its company
    ''' name.
    ''' </summary>
    Public DictionaryCompteSociete As New Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' Resets the per-run state and reloads the configuration without reading any entry file.
    ''' </summary>
    Public Sub LancerIntegration()

        InitialisationDesChamps()

        RecupererLibellesOperation()

    End Sub

    ''' <summary>
    ''' Reloads the associations XML and selects the Definition registered for the current data
    ''' folder. When one exists, the global dictionaries become that Definition's own instances, so
    ''' SauvegardeFichierConfiguration writes the same objects back. With no Definition they stay
    ''' empty after the Clear calls.
    ''' </summary>
    Private Sub RemplirAssociations()

        gDictionaryComptes.Clear()
        gDictionaryOperations.Clear()

        Dim strCheminFichierAssociations As String = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)

        ' Expects the file to exist; InitialisationDesChamps runs
        ' InitialiserFormatsIntegrationEcrituresComptables first, and that call creates the file
        ' when it is missing.
        gAssociationsEcrituresComptables = DeserialiserObjetFromFile(strCheminFichierAssociations, GetType(Formats_Integration))

        Dim dd As Definition = gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees)

        If Not (IsNothing(dd)) Then
            gDictionaryComptes = dd.AssociationsComptes
            gDictionaryOperations = dd.AssociationsOperations
        End If

    End Sub

    ''' <summary>
    ''' Writes an associations file that holds a single Definition, keyed by the current data
    ''' folder, with two empty dictionaries. This gives RemplirAssociations an entry to find on the
    ''' next load.
    ''' </summary>
    Private Sub CreerFichierAssociationVierge()

        Dim strCheminFichierAssociations As String = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)

        gAssociationsEcrituresComptables = New Formats_Integration

        gAssociationsEcrituresComptables.AjouterAssociation(New Definition(TurboDLL.BaseDeDonnees.gstrCheminDonnees, New SerializableDictionary(Of String, String), New SerializableDictionary(Of String, String)))

        'SERIALISATION
        Dim s As String = SerializeTotring(gAssociationsEcrituresComptables)
        SerialiserObjectToFile(gAssociationsEcrituresComptables, strCheminFichierAssociations)

    End Sub

    Private Sub InitialisationDesChamps()

        DataTableEcritures.Clear()

        'Dictionnaires clés-valeur
        RecupererLibellesOperation()
        RecupererLibellesComptesEtSociete()

        glisteEcritures.Clear()

        gListeSQLTransaction.Clear()

        strDonnees = String.Empty

        InitialiserFormatsIntegrationEcrituresComptables()

        RemplirAssociations()

    End Sub

    ''' <summary>
    ''' Dictionary.Add throws on a repeated ECR_CODEOPE, so the OPERATION table must have unique
    ''' codes. Inside IntegrerFichier such an exception ends the run with a False result.
    ''' </summary>
    Private Sub RecupererLibellesOperation()

        DictionaryOperations.Clear()

        'Remplir le dictionnaire de libellés d'opérations
        Dim SQL = $"SELECT * FROM OPERATION"
        Dim DT As DataTable = RecupererDonneesBase(SQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO)

        For Each DR As DataRow In DT.Rows

            DictionaryOperations.Add(DR("ECR_CODEOPE").ToString, DR("ECR_LIBOPE").ToString)

        Next

    End Sub

    ''' <summary>
    ''' The LEFT JOIN returns one row per domiciliation, so a company appears as many times as it
    ''' has accounts. The ContainsKey checks keep the first occurrence. A company with no account
    ''' gives a null DOS_CODE, whose ToString is empty, so it only reaches DictionarySociete.
    ''' </summary>
    Private Sub RecupererLibellesComptesEtSociete()

        DictionaryCompte.Clear()
        DictionarySociete.Clear()
        DictionaryCompteSociete.Clear()

        Dim SQL = $"SELECT * FROM SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE"
        Dim DT As DataTable = RecupererDonneesBase(SQL, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

        For Each DR As DataRow In DT.Rows

            If Not DictionarySociete.ContainsKey(DR("SOCIETE.SOC_CODE")) Then DictionarySociete.Add(DR("SOCIETE.SOC_CODE"), DR("SOC_NOM"))
            If Not (DR("DOS_CODE").ToString = "") Then
                If Not DictionaryCompte.ContainsKey(DR("DOS_CODE")) Then DictionaryCompte.Add(DR("DOS_CODE"), DR("DOS_INTITULE"))
                If Not DictionaryCompteSociete.ContainsKey(DR("DOS_CODE")) Then DictionaryCompteSociete.Add(DR("DOS_CODE"), DR("SOCIETE.SOC_CODE"))
            End If

        Next

    End Sub

    'Fonction principale d'intégration
    Public Function IntegrerFichier(strCheminCompletFichierPP As String, ByRef strMessageErreur As String, Optional ByRef FormAttenteIntegration As FormAttenteUtilisateur = Nothing, Optional blnIntegrationAuto As Boolean = False) As Boolean

        ' Returns True once the preview dialog has been shown, and False with strMessageErreur set
        ' when any exception reaches the outer handler, a user cancel included. A line that fails
        ' to parse is skipped rather than failing the run.
        Try

            'Reinitiliser les SHARED

            InitialisationDesChamps()

            'Compter le nb de lignes pour timer le calcul du %
            Dim NbTotalLignes As Integer = CountLinesInFile(strCheminCompletFichierPP)
            ' Progress is reset here because gIntLigne also drives the header skip in
            ' RecupChampsEcritureAsDatarow.
            gIntLigne = 0
            gPourcent = 0
            FormAttenteUtilisateur.ReporterAvancement(0, NbTotalLignes, "Initialisation", FormAttenteIntegration, Nothing)

            Dim srFichier As System.IO.StreamReader = Nothing
            Try
                srFichier = New System.IO.StreamReader(strCheminCompletFichierPP, System.Text.Encoding.Default)

                Dim ecr As CLSEcritureComptable = Nothing
                Dim DR As DataRow = Nothing

                ' Two nested loops let reading resume after an error. When an exception escapes
                ' the inner loop and is not a cancel, the catch swallows it and the outer loop
                ' continues with the next line, since the failing line was already consumed.
                While Not srFichier.EndOfStream

                    Try

                        While Not srFichier.EndOfStream

                            ' Built before gIntLigne is incremented, so the label shows the count
                            ' of lines already read.
                            Dim strNomTaskBar As String = "Traitement du fichier " & strCheminCompletFichierPP & " (" & gIntLigne & "/" & NbTotalLignes & ")"

                            strDonnees = srFichier.ReadLine

                            gIntLigne += 1

                            'Mettre a jour l'avancement
                            Dim dblPourcent As Double = gIntLigne / NbTotalLignes * 100
                            If dblPourcent - gPourcent > 1 Then
                                gPourcent += 1
                                FormAttenteUtilisateur.ReporterAvancement(gIntLigne, NbTotalLignes, strNomTaskBar, FormAttenteIntegration, Nothing)
                            End If

                            'Eviter la premiere ligne (titres) 

                            Dim blnPresenceLigneEnTete As Boolean = False
                            If gFormatIntegrationEcrituresComptables.datatableCustom IsNot Nothing Then
                                If gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Count > 0 Then
                                    blnPresenceLigneEnTete = gFormatIntegrationEcrituresComptables.ElementsCustom.PresenceLigneEnEte
                                End If
                            End If

                            If blnPresenceLigneEnTete AndAlso gIntLigne = 1 Then GoTo ligneSuivante

                            'Remplir l'écriture
                            RecupChampsEcritureAsDatarow(strDonnees, strCheminCompletFichierPP, DR)

                            ' Nothing means the parser rejected the line or treated it as a
                            ' header; the row is then simply not added.
                            If IsNothing(DR) Then GoTo ligneSuivante

                            Dim strCodeDevise As String = String.Empty

                            Try
                                ' A DOS_CODE that is not an integer, or a failed lookup, leaves
                                ' the currency code empty instead of stopping the line.
                                strCodeDevise = CoursDevise1.getDeviseFromDosCode(Integer.Parse(DR("DOS_CODE")))

                            Catch ex As Exception

                            End Try

                            ' MONTANT is re-derived from the MONTANT_OPERATION text. That text is
                            ' then turned into the amount followed by the account's currency code;
                            ' for example 12.5 with EUR becomes 12.5, formatted by the current
                            ' culture, followed by " EUR".
                            DR("MONTANT") = TurboDLL.General.TransformeCDbl(DR("MONTANT_OPERATION"))
                            DR("MONTANT_OPERATION") = String.Concat(DR("MONTANT"), " ", strCodeDevise)
                            ' The file line number becomes the row ID, so header or rejected lines
                            ' leave gaps in the IDs.
                            DR("ID") = gIntLigne

                            DataTableEcritures.Rows.Add(DR)

ligneSuivante:
                        End While
                    Catch ex As Exception
                        ' Only a cancel is rethrown; any other error drops the current line and
                        ' reading carries on.
                        If ex.Message = strProcessAnnuleParUtilisateur Then Throw New Exception(strProcessAnnuleParUtilisateur)
                    End Try
                End While

            Catch ex As Exception
                ' The cancel is rethrown after Finally closes the reader, and reaches the outer
                ' catch, which returns False.
                If ex.Message = strProcessAnnuleParUtilisateur Then Throw New Exception(strProcessAnnuleParUtilisateur)
                ' GoTo out of a Catch still runs the Finally block first, so the reader is closed
                ' before the label.
                GoTo lab

            Finally

                If Not srFichier Is Nothing Then srFichier.Close()

            End Try

lab:
            ' Closing a StreamReader that is already closed does not throw, so this second close
            ' is harmless after Finally.
            If Not srFichier Is Nothing Then srFichier.Close()
            ' Saves whatever mappings the dictionaries hold now, so codes associated during this
            ' run are kept for the next files.
            SauvegardeFichierConfiguration()

            ' In automatic mode with automatic acceptance enabled, the preview receives True and
            ' the file is renamed whatever the dialog returns.
            If blnIntegrationAuto AndAlso gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables Then

                Dim clsForm As New ClsModalForm(ClsModalForm.Type_Form.FormApercuIntegrationEcrituresComptables, gfrmMainForm, glisteEcritures, True)
                clsForm.ShowDialog()

                'Renommer le fichier
                Try

                    Dim strNouveauNomFichier As String = strCheminCompletFichierPP & ".BAK"

                    ' File.Move fails when the target exists, so an older .BAK is deleted first;
                    ' for example C:\in\releve.txt becomes C:\in\releve.txt.BAK.
                    If System.IO.File.Exists(strNouveauNomFichier) Then System.IO.File.Delete(strNouveauNomFichier)
                    System.IO.File.Move(strCheminCompletFichierPP, strNouveauNomFichier)

                Catch ex As Exception

                    ' A failed rename is only shown to the user; the function still returns True,
                    ' and the file keeps its name, so a later run can pick it up again.
                    gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox("Erreur lors du renommage du fichier en .BAK : " & ex.Message, "Erreur de renommage du fichier d'écriture comptable", MessageBoxButtons.OK, MessageBoxIcon.Error))

                End Try

            Else

                ' In manual mode the file is renamed only when the preview is closed with OK.
                ' Cancel, or any other result, leaves it in place so it can be integrated again.
                Dim clsForm As New ClsModalForm(ClsModalForm.Type_Form.FormApercuIntegrationEcrituresComptables, gfrmMainForm, glisteEcritures, False)

                Select Case clsForm.ShowDialog

                    Case DialogResult.OK

                        'Renommer le fichier
                        Try

                            Dim strNouveauNomFichier As String = strCheminCompletFichierPP & ".BAK"

                            If System.IO.File.Exists(strNouveauNomFichier) Then System.IO.File.Delete(strNouveauNomFichier)
                            System.IO.File.Move(strCheminCompletFichierPP, strNouveauNomFichier)

                        Catch ex As Exception

                            gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox("Erreur lors du renommage du fichier en .BAK : " & ex.Message, "Erreur de renommage du fichier d'écriture comptable", MessageBoxButtons.OK, MessageBoxIcon.Error))

                        End Try

                    Case DialogResult.Cancel
                End Select
            End If

            Return True

        Catch ex As Exception

            strMessageErreur = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the ini holds a non-empty path and format and the path points to
    ''' something usable. A path with * or ? is accepted once its folder can be listed, even when no
    ''' file matches; any other path must name an existing file.
    ''' </summary>
    Public Function IsIntegrationEcrituresComptablesActivee() As Boolean

        Try

            Dim gestionnaireConfigIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            Dim Chemin As String = gestionnaireConfigIni.LireINI("IntegrationEcrituresComptables", "Chemin", "-1")
            Dim Format As String = gestionnaireConfigIni.LireINI("IntegrationEcrituresComptables", "Format", "-1")

            ' "-1" is the default passed to LireINI, so it stands for a missing key.
            If Chemin = "-1" OrElse Format = "-1" Then Return False
            If Chemin = "" OrElse Format = "" Then Return False

            ' Accepts a relative path or one starting with a drive or two backslashes. The
            ' segments must avoid the characters \ / : * ? " | < > and must not start or end with
            ' a dot or space, except the "." and ".." segments.
            Dim tExp As New System.Text.RegularExpressions.Regex("^(([a-zA-Z]:|\\)\\)?(((\.)|(\.\.)|([^\\/:\*\?""\|<>\. ](([^\\/:\*\?""\|<>\. ])|([^\\/:\*\?""\|<>]*[^\\/:\*\?""\|<>\. ]))?))\\)*[^\\/:\*\?""\|<>\. ](([^\\/:\*\?""\|<>\. ])|([^\\/:\*\?""\|<>]*[^\\/:\*\?""\|<>\. ]))?$")

            Dim NomFichier As String = System.IO.Path.GetFileName(Chemin)
            ' For "C:\Releves\*.txt", NomFichier is "*.txt" and CheminDossier is "C:\Releves". A
            ' value with no separator gives a negative length here, and the outer catch returns
            ' False.
            Dim CheminDossier As String = Chemin.Substring(0, Chemin.Length - NomFichier.Length - 1)

            ' The shape is a Windows one (drive or share, backslashes): no path of a system whose
            ' separator is the slash has it.
            If IO.Path.DirectorySeparatorChar = "\"c AndAlso Not tExp.IsMatch(CheminDossier) Then Return False

            Try

                If NomFichier.Contains("*") OrElse NomFichier.Contains("?") Then
                    ' Directory.GetFiles throws when the folder is missing or unreadable, and the
                    ' catch turns that into False; the matches themselves are not used.
                    System.IO.Directory.GetFiles(CheminDossier, NomFichier)
                Else
                    If Not System.IO.File.Exists(Chemin) Then Return False
                End If

            Catch ex As Exception

                Return False

            End Try


            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns the ini path, or "-1" when the key is absent; the empty string only appears when
    ''' reading the ini throws.
    ''' </summary>
    Public Function getChemin() As String

        Try

            Dim strFormatEcrituresComptables As String = String.Empty
            Dim strCheminEcrituresComptables As String = String.Empty
            RecupererInfosIntegration(strFormatEcrituresComptables, strCheminEcrituresComptables)

            Return strCheminEcrituresComptables

        Catch ex As Exception

            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Makes sure the associations file exists and loads it into gAssociationsEcrituresComptables.
    ''' When the file has just been created, the global is set to a new empty Formats_Integration,
    ''' and RemplirAssociations later reloads it from the file.
    ''' </summary>
    Private Sub InitialiserFormatsIntegrationEcrituresComptables()

        Dim strCheminEcrituresComptables As String = String.Empty
        Dim NomEtCheminFichierParam As String
        Dim strFormatEcrituresComptables = String.Empty
        RecupererInfosIntegration(strFormatEcrituresComptables, strCheminEcrituresComptables)

        NomEtCheminFichierParam = System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, FICHIER_CONFIGURATION_ECRITURES_COMPTABLES)

        If Not System.IO.File.Exists(NomEtCheminFichierParam) Then
            CreerFichierAssociationVierge()
            gAssociationsEcrituresComptables = New Formats_Integration
        Else

            '#DESERIALISATION XML
            gAssociationsEcrituresComptables = DeserialiserObjetFromFile(System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, FICHIER_CONFIGURATION_ECRITURES_COMPTABLES), GetType(Formats_Integration))

        End If
    End Sub

    ''' <summary>
    ''' Copies the two global dictionaries into the Definition of the current data folder and
    ''' rewrites the whole XML file. When no Definition exists for that folder, the resulting
    ''' exception is logged through Erreur and nothing is written.
    ''' </summary>
    Private Sub SauvegardeFichierConfiguration()
        Try
            If IsNothing(gAssociationsEcrituresComptables) Then
                InitialiserFormatsIntegrationEcrituresComptables()
            End If

            gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees).AssociationsComptes = gDictionaryComptes
            gAssociationsEcrituresComptables.getAssociation(TurboDLL.BaseDeDonnees.gstrCheminDonnees).AssociationsOperations = gDictionaryOperations
            'SERIALISATION

            SerialiserObjectToFile(gAssociationsEcrituresComptables, System.IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, FICHIER_CONFIGURATION_ECRITURES_COMPTABLES))


        Catch ex As Exception
            Erreur(ex, "Erreur lors de la sauvegarde du fichier de configuration")
        End Try

    End Sub




    ''' <summary>
    ''' Missing columns give -1 from DataColumnCollection.IndexOf, so a negative or out-of-range
    ''' index yields the empty string. For columns Compte, Date and Montant and the line
    ''' "512;01/02/2024;10", IndexOf("Montant") is 2 and the result is "10", after ReplaceAccent.
    ''' </summary>
    Private Function getFromArray(strArray As String(), intPosition As Integer) As String

        If intPosition < 0 Then Return String.Empty
        If Not IsNothing(strArray) AndAlso strArray.Length > intPosition Then
            Return ReplaceAccent(TurboDLL.General.TransformeCStr(strArray(intPosition)))
        End If

        Return String.Empty

    End Function

    ''' <summary>
    ''' Builds a new row for one file line and returns it through DR, which is set to Nothing when
    ''' the line is rejected or is a header. The custom block runs first when datatableCustom has
    ''' columns, then the header check, then the Select on TypeSeparation, so the later blocks can
    ''' overwrite what the custom block wrote. Test mode skips account and operation mapping, and so
    ''' opens no dialog, and also skips the currency lookup of the account.
    ''' </summary>
    Private Sub RecupChampsEcritureAsDatarow(strDonneePP As String, strNomFichierPP As String, ByRef DR As DataRow, Optional blnModeTest As Boolean = False, Optional ByRef lstErreurs As List(Of String) = Nothing)

        If lstErreurs Is Nothing Then lstErreurs = New List(Of String)

        Try
            'Créer une ligne dans la DataTable
            DR = DataTableEcritures.NewRow

            ' In the custom layout, each column of datatableCustom is named after a field label,
            ' and its index is the position of that field in the split line.
            If Not gFormatIntegrationEcrituresComptables.datatableCustom Is Nothing AndAlso gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Count > 0 Then
                DR("NOM_FICHIER") = strNomFichierPP

                Dim strdelimiteur As String = gFormatIntegrationEcrituresComptables.ElementsCustom.separateurDeDonnees
                Dim blnPresenceLigneEnTete As Boolean = gFormatIntegrationEcrituresComptables.ElementsCustom.PresenceLigneEnEte

                Select Case strdelimiteur
                    Case "Point virgule"
                        strdelimiteur = ";"
                    Case "Virgule"
                        strdelimiteur = ","
                    Case "Tabulation"
                        strdelimiteur = vbTab
                    Case "Espace"
                        strdelimiteur = " "
                End Select

                Dim strDonnees() As String

                ' With ListeDelimiteurs {5, 12} and a line of 20 characters, the bounds become 0,
                ' 5, 12, 20 and the fields are characters 0–4, 5–11 and 12–19, each trimmed. A
                ' boundary beyond the line length makes Substring throw, and the line is rejected.
                If gFormatIntegrationEcrituresComptables.ElementsCustom.separateurDeDonnees = "Fixe" Then
                    Dim strResultats As New List(Of String)
                    Dim indexDebutFin As New List(Of Integer)
                    With indexDebutFin
                        .Add(0)
                        .Add(strDonneePP.Length)
                        .AddRange(gFormatIntegrationEcrituresComptables.ElementsCustom.ListeDelimiteurs)
                        .Sort()
                    End With

                    For index As Integer = 0 To indexDebutFin.Count - 2
                        Dim strRes As String = Trim(strDonneePP.Substring(indexDebutFin(index), indexDebutFin(index + 1) - indexDebutFin(index)))
                        strResultats.Add(strRes)
                    Next

                    strDonnees = strResultats.ToArray

                Else
                    ' Double quotes are stripped before splitting, so a delimiter inside a quoted
                    ' field still splits it.
                    strDonnees = Split(strDonneePP.Replace(Chr(34), ""), strdelimiteur)

                End If

                With gFormatIntegrationEcrituresComptables.datatableCustom

                    'SI LA PREMIERE LIGNE EST UNE LIGNE D'EN TETE A EVITER, on l'évite !
                    Dim ligneEnTete As Integer = -1

                    'Champ No1 : Compte 
                    If Not blnModeTest Then DR("DOS_CODE") = associerCompte(getFromArray(strDonnees, .Columns.IndexOf("Compte")))

                    '-----------------------------------------------------------------

                    'Champ No 2 : Commentaire 
                    DR("ECR_COMMENTAIRE") = getFromArray(strDonnees, .Columns.IndexOf("Commentaire"))

                    '-----------------------------------------------------------------

                    'Champ No 3 : date 
                    Dim dateValeur As New Date

                    Dim strFormatDate As String = gFormatIntegrationEcrituresComptables.ElementsCustom.FormatDate
                    ' Every a, j and m is replaced, so "jj/mm/aaaa" becomes "dd/MM/yyyy".
                    strFormatDate = strFormatDate.Replace("a", "y").Replace("j", "d").Replace("m", "M")
                    Dim strDateEcheance As String = String.Empty
                    ' Each date column is optional; a missing one keeps its string empty so it
                    ' plays no part in the choice below.
                    If .Columns.IndexOf("Date") >= 0 Then strDateEcheance = getFromArray(strDonnees, .Columns.IndexOf("Date"))

                    Dim strDateOperation As String = String.Empty
                    If .Columns.IndexOf("Date d'opération") >= 0 Then strDateOperation = getFromArray(strDonnees, .Columns.IndexOf("Date d'opération"))

                    Dim strDateValeur As String = String.Empty
                    If .Columns.IndexOf("Date de valeur") >= 0 Then strDateValeur = getFromArray(strDonnees, .Columns.IndexOf("Date de valeur"))

                    'Priorité : DateEcheance > DateOperation
                    If Not IsEmpty(strDateEcheance) Then
                        If Date.TryParseExact(strDateEcheance, strFormatDate, Nothing, Globalization.DateTimeStyles.AdjustToUniversal, dateValeur) Then
                            DR("DATE_VALEUR") = dateValeur
                            DR("DATE_ECHEANCE") = dateValeur
                        End If
                    Else
                        If Not IsEmpty(strDateOperation) Then
                            Dim dateOp = Date.MinValue
                            If Date.TryParseExact(strDateOperation, strFormatDate, Nothing, Globalization.DateTimeStyles.AdjustToUniversal, dateOp) Then
                                DR("DATE_ECHEANCE") = dateOp
                            End If
                        End If
                        If Not IsEmpty(strDateValeur) Then
                            Dim dateVal = Date.MinValue
                            If Date.TryParseExact(strDateValeur, strFormatDate, Nothing, Globalization.DateTimeStyles.AdjustToUniversal, dateVal) Then
                                DR("DATE_VALEUR") = dateVal
                            End If
                        End If
                        If IsEmpty(DR("DATE_ECHEANCE")) AndAlso Not IsEmpty(DR("DATE_VALEUR")) Then DR("DATE_ECHEANCE") = TransformeCDateTime(DR("DATE_VALEUR"))
                        If IsEmpty(DR("DATE_VALEUR")) AndAlso Not IsEmpty(DR("DATE_ECHEANCE")) Then DR("DATE_VALEUR") = TransformeCDateTime(DR("DATE_ECHEANCE"))
                    End If

                    ' The exception is caught at the end of the method, its message goes into
                    ' lstErreurs and DR becomes Nothing, so a line with no usable date is never
                    ' added.
                    If IsEmpty(DR("DATE_ECHEANCE")) AndAlso IsEmpty(DR("DATE_VALEUR")) Then Throw New Exception("Aucune date d'opération ni de valeur trouvée")

                    '-----------------------------------------------------------------

                    'Champ No 4 : libellé 
                    DR("LIBELLE_OPERATION") = CutString(getFromArray(strDonnees, .Columns.IndexOf("Libellé")), 31)

                    '-----------------------------------------------------------------

                    'Champ No 5 : numéro de pièce 
                    DR("NUM_PIECE") = CutString(getFromArray(strDonnees, .Columns.IndexOf("Numéro de pièce")), 7)

                    '-----------------------------------------------------------------

                    'Champ No 6 : Référence 
                    DR("REF_OPERATION") = CutString(getFromArray(strDonnees, .Columns.IndexOf("Référence")), 16)

                    '-----------------------------------------------------------------

                    'Champ No 7 : devise
                    Dim strDevise As String = getFromArray(strDonnees, .Columns.IndexOf("Devise"))
                    ' An empty currency, or one longer than three characters, falls back to EUR.
                    If IsEmpty(strDevise) OrElse strDevise.Length > 3 Then strDevise = "EUR"
                    DR("DEVISE") = strDevise

                    '-----------------------------------------------------------------

                    'Champ No 8 : indicateur débit crédit
                    If IsEmpty(gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit) Then gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit = "C"
                    ' With the line above, empty indicators are replaced by "C" and "D" inside the
                    ' shared format object, so the defaults persist for every following line.
                    If IsEmpty(gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit) Then gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit = "D"
                    Dim strIndDebitCredit As String = getFromArray(strDonnees, .Columns.IndexOf("Débit/Crédit"))

                    Dim strMontant As String = ""
                    Dim dblMontant As Double = 0
                    Dim intSigne As Integer = 1
                    Dim strSigne As String = ""

                    If .Columns.Contains("Montant") Then
                        ' Both comma and dot are replaced by the application decimal separator;
                        ' with "," as separator, "12.50" becomes "12,50" before conversion.
                        strMontant = getFromArray(strDonnees, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant")).ToString.Replace(",", gstrSeparateurDeDecimales).Replace(".", gstrSeparateurDeDecimales)
                        dblMontant = TurboDLL.General.TransformeCDbl(strMontant)
                        ' When the indicator column is empty or holds neither indicator, it is
                        ' derived from the amount: a positive amount counts as a debit, anything
                        ' else as a credit.
                        If IsEmpty(strIndDebitCredit) OrElse ((strIndDebitCredit <> gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit) AndAlso (strIndDebitCredit <> gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit)) Then strIndDebitCredit = IIf(dblMontant > 0, gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit, gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit)
                        ' A debit indicator gives intSigne −1; GetSigneFromOperation may still
                        ' override this sign later from the operation code.
                        If strIndDebitCredit = gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit Then
                            intSigne = -1
                        End If
                    Else

                        Dim strMontantCredit As String = String.Empty
                        Dim strMontantDebit As String = String.Empty

                        If .Columns.Contains("Montant en crédit") Then strMontantCredit = getFromArray(strDonnees, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant en crédit")).ToString.Replace(",", gstrSeparateurDeDecimales).Replace(".", gstrSeparateurDeDecimales)
                        If .Columns.Contains("Montant en Débit") Then strMontantDebit = getFromArray(strDonnees, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant en Débit")).ToString.Replace(",", gstrSeparateurDeDecimales).Replace(".", gstrSeparateurDeDecimales)

                        ' When both columns are filled, a credit of exactly "0" with a non-zero
                        ' debit selects the debit; any other pair keeps the credit. So credit "0"
                        ' and debit "40" give "40" with the debit indicator.
                        If Not IsEmpty(strMontantCredit) AndAlso Not IsEmpty(strMontantDebit) Then
                            If strMontantCredit = "0" AndAlso strMontantDebit <> "0" Then
                                strMontant = strMontantDebit
                                strIndDebitCredit = gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit
                            Else
                                strMontant = strMontantCredit
                                strIndDebitCredit = gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit
                            End If
                        ElseIf Not IsEmpty(strMontantCredit) Then
                            strMontant = strMontantCredit
                            strIndDebitCredit = gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit
                        ElseIf Not IsEmpty(strMontantDebit) Then
                            ' Visual Basic converts the text to a number for the multiplication
                            ' and back to text for the assignment, so "40" becomes "-40".
                            strMontant = -1 * strMontantDebit
                            strIndDebitCredit = gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit
                        End If
                        dblMontant = TurboDLL.General.TransformeCDbl(strMontant)
                        ' With separate debit and credit columns, the sign is carried by the
                        ' amount text itself, or set later by GetSigneFromOperation.
                        intSigne = 1
                    End If


                    If Not blnModeTest Then

                        'Champ No 9 :  TypeOpe
                        DR("CODE_OPERATION") = associerCodeOpe(getFromArray(strDonnees, .Columns.IndexOf("Type d'opération")), strIndDebitCredit)

                    End If

                    'Ajuster le signe selon le type ope

                    Dim strCodeOperation As String = TurboDLL.General.TransformeCStr(DR("CODE_OPERATION"))
                    ' In test mode CODE_OPERATION is still empty here, so the lookup runs with
                    ' "00".
                    GetSigneFromOperation(strCodeOperation, intSigne)

                    'MONTANT EN DEVISE
                    Dim strCodeDevise As String = String.Empty

                    If Not blnModeTest Then strCodeDevise = CoursDevise1.getDeviseFromDosCode(Integer.Parse(DR("DOS_CODE")))

                    If IsEmpty(strCodeDevise) Then strCodeDevise = "EUR"
                    ' MONTANT keeps the signed amount in the file currency. MONTANT_OPERATION
                    ' holds it converted to the account's currency, formatted with two decimals.
                    DR("MONTANT") = dblMontant * intSigne
                    DR("MONTANT_OPERATION") = TurboDLL.General.FormaterMontant(convertirMontantAvecDevises(dblMontant * intSigne, DR("DEVISE"), strCodeDevise), 2)

                    'Fin montant en devise + signe selon le type d'ope
                End With
            End If

            'Si Format pouvant contenir des en-têtes...
            If gFormatIntegrationEcrituresComptables.LigneEnTete Then
                'Si Première ligne...
                If gIntLigne = 1 Then
                    ' For formats that declare a header, the first line is dropped here. This
                    ' depends on gIntLigne being the number of the line being parsed.
                    DR = Nothing
                    Exit Sub
                End If
            End If


            Select Case gFormatIntegrationEcrituresComptables.TypeSeparation

                Case EnumerateursEcrituresComptables.EnumTypeSeparationFormat.Delimite

                    DR("NOM_FICHIER") = strNomFichierPP

                    Dim strDonnee() As String
                    ' Quotes are removed before splitting; a line that gives a single field has no
                    ' separator and is treated as a non-data line.
                    strDonnee = Split(strDonneePP.Replace(Chr(34), ""), gFormatIntegrationEcrituresComptables.getSeparateur)

                    If strDonnee.Length = 1 Then

                        DR = Nothing
                        Exit Sub

                    End If

                    Dim dblMontant As Double = 0
                    Dim intSigne As Integer = 1

                    ' getChampAsEnum maps each position in the split line to the field it carries.
                    For i As Integer = 0 To strDonnee.Length - 1
                        Select Case gFormatIntegrationEcrituresComptables.getChampAsEnum(i)

                            Case EnumerateursEcrituresComptables.EnumChamp.Commentaire
                                If strDonnee(i).Length > 70 Then
                                    DR("ECR_COMMENTAIRE") = strDonnee(i).Substring(0, 70)
                                Else
                                    DR("ECR_COMMENTAIRE") = strDonnee(i)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Compte
                                ' In test mode DOS_CODE stays empty here; ComblerChampsEcriture
                                ' later sets it to −1.
                                If blnModeTest Then Continue For
                                DR("DOS_CODE") = associerCompte(strDonnee(i))

                            Case EnumerateursEcrituresComptables.EnumChamp.DateOpe
                                DR("DATE_ECHEANCE") = associerDate(strDonnee(i), EnumerateursEcrituresComptables.EnumChamp.DateOpe)

                            Case EnumerateursEcrituresComptables.EnumChamp.DateValeur
                                DR("DATE_VALEUR") = associerDate(strDonnee(i), EnumerateursEcrituresComptables.EnumChamp.DateValeur)

                            Case EnumerateursEcrituresComptables.EnumChamp.Libelle
                                If strDonnee(i).Length > 31 Then
                                    DR("LIBELLE_OPERATION") = ReplaceAccent(strDonnee(i).Substring(0, 31))

                                Else
                                    DR("LIBELLE_OPERATION") = ReplaceAccent(strDonnee(i))
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Montant
                                ' Analyse du montant selon les paramètres du fichier de format.

                                Dim strMontant As String = strDonnee(i)
                                ' With "," as cents separator and a space as thousands separator,
                                ' "1 234,5" splits into "1 234" and "5". The integer part becomes
                                ' "1234", and the result is 1234 + 5 / 10 = 1234.5. The decimals
                                ' are scaled by their own digit count.
                                Dim strMontantEnTableau() As String = Split(strMontant, gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurCentimes)
                                Dim strEntier As String = strMontantEnTableau(0)
                                If gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers <> "" Then strEntier = strEntier.Replace(gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers, "")
                                Dim strDecimales As String = String.Empty

                                If strMontantEnTableau.Length > 1 Then strDecimales = strMontantEnTableau(1)

                                dblMontant = Double.Parse(strEntier)

                                If strDecimales.Length > 0 Then
                                    dblMontant += Double.Parse(strDecimales) / Math.Pow(10, strDecimales.Length)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Devise
                                DR("DEVISE") = strDonnee(i).Replace(Chr(34), "")

                            Case EnumerateursEcrituresComptables.EnumChamp.MontantCredit
                                dblMontant = Double.Parse(strDonnee(i))

                            Case EnumerateursEcrituresComptables.EnumChamp.MontantDebit
                                ' Debit columns are stored negative and credit columns positive,
                                ' so the sign comes from the column used.
                                dblMontant = Double.Parse(strDonnee(i)) * -1

                            Case EnumerateursEcrituresComptables.EnumChamp.NumeroDePiece
                                If strDonnee(i).Length > 7 Then
                                    ' The reference number keeps its last seven characters, unlike
                                    ' the other truncated fields; "AB12345678" becomes "2345678".
                                    DR("NUM_PIECE") = strDonnee(i).Substring(strDonnee(i).Length - 7, 7)
                                Else
                                    DR("NUM_PIECE") = strDonnee(i)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Reference
                                If strDonnee(i).Length > 16 Then
                                    DR("REF_OPERATION") = strDonnee(i).Substring(0, 16)
                                Else
                                    DR("REF_OPERATION") = strDonnee(i)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Signe
                                If strDonnee(i) = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                    intSigne = -1
                                End If

                            ' The sign column is read at its own position, so the DEBIT or CREDIT
                            ' direction passed to associerCodeOpe does not depend on column order.
                            Case EnumerateursEcrituresComptables.EnumChamp.TypeOpe
                                ' S'il existe une colonne signe, récupérer sa valeur.
                                Dim intPosSigne As Integer = gFormatIntegrationEcrituresComptables.PositionChamp(EnumerateursEcrituresComptables.EnumChamp.Signe)
                                ' Si le signe est négatif...
                                If intPosSigne >= 0 AndAlso strDonnee(intPosSigne) = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                    If Not blnModeTest Then DR("CODE_OPERATION") = associerCodeOpe(strDonnee(i), "DEBIT")
                                Else
                                    If Not blnModeTest Then DR("CODE_OPERATION") = associerCodeOpe(strDonnee(i), "CREDIT")
                                End If
                        End Select
                    Next

                    ' The raw signed amount is stored first and is kept when the account is
                    ' unknown (−1) or no currency was read.
                    DR("MONTANT_OPERATION") = dblMontant * intSigne
                    DR("MONTANT") = dblMontant * intSigne

                    'Récupérer une devise
                    If DR("DOS_CODE").ToString <> "-1" AndAlso Not IsEmpty(DR("DEVISE")) Then

                        'Récupérer la devise du dossier
                        Dim strCodeDevise As String = CoursDevise1.getDeviseFromDosCode(Integer.Parse(DR("DOS_CODE")))

                        DR("MONTANT") = dblMontant * intSigne
                        ' The conversion runs from the line currency to the account currency, and
                        ' the result is formatted with two decimals.
                        DR("MONTANT_OPERATION") = TurboDLL.General.FormaterMontant(convertirMontantAvecDevises(dblMontant * intSigne, DR("DEVISE"), strCodeDevise), 2)

                    End If

            'FIN : Type de Fichier Délimité

                Case EnumerateursEcrituresComptables.EnumTypeSeparationFormat.LargeurFixe

                    'Déclaration des variables spécifiquement utilisés pour les TYPES DE SEPARATIONS : LARGEUR FIXE
                    Dim strDonnee As String = strDonneePP
                    Dim dblMontant As Double = 0
                    Dim intSigne As Integer = 1

                    For Each eCh As String In System.Enum.GetNames(GetType(EnumerateursEcrituresComptables.EnumChamp))

                        Dim strchamp As String = eCh
                        Dim EnumChamp As EnumerateursEcrituresComptables.EnumChamp = [Enum].Parse(GetType(EnumerateursEcrituresComptables.EnumChamp), eCh)
                        Dim intPositionDepart As Integer = gFormatIntegrationEcrituresComptables.PositionChamp(EnumChamp)
                        Dim intLongueur As Integer = gFormatIntegrationEcrituresComptables(EnumChamp)
                        Dim strDonneeExtraite As String = String.Empty

                        Try
                            ' The width is cut at the end of the line. With position 10, width 8
                            ' and a 14-character line, 10 + 8 > 14 gives Substring(9, 5). A field
                            ' with no position makes Substring throw, and the empty catch leaves
                            ' the text empty.
                            strDonneeExtraite = strDonnee.Substring(intPositionDepart - 1, IIf(intPositionDepart + intLongueur <= strDonnee.Length, intLongueur, strDonnee.Length - intPositionDepart + 1)).Trim

                        Catch

                        End Try

                        ' The field is chosen by passing the start position to getChampAsEnum, not
                        ' the name being iterated.
                        Select Case gFormatIntegrationEcrituresComptables.getChampAsEnum(intPositionDepart)

                            Case EnumerateursEcrituresComptables.EnumChamp.Commentaire

                                If strDonneeExtraite.Length > 70 Then
                                    DR("ECR_COMMENTAIRE") = strDonneeExtraite.Substring(0, 70)
                                Else
                                    DR("ECR_COMMENTAIRE") = strDonneeExtraite
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Compte

                                If blnModeTest Then Continue For
                                DR("DOS_CODE") = associerCompte(strDonneeExtraite)

                            Case EnumerateursEcrituresComptables.EnumChamp.DateOpe
                                DR("DATE_ECHEANCE") = associerDate(strDonneeExtraite, EnumerateursEcrituresComptables.EnumChamp.DateOpe)

                            Case EnumerateursEcrituresComptables.EnumChamp.DateValeur
                                DR("DATE_VALEUR") = associerDate(strDonneeExtraite, EnumerateursEcrituresComptables.EnumChamp.DateValeur)

                            Case EnumerateursEcrituresComptables.EnumChamp.TypeOpe

                                Dim intPosSigne As Integer = gFormatIntegrationEcrituresComptables.PositionChamp(EnumerateursEcrituresComptables.EnumChamp.Signe)
                                Dim intLongueurSigne As Integer = gFormatIntegrationEcrituresComptables(EnumerateursEcrituresComptables.EnumChamp.Signe)
                                ' The sign text is read again here so the operation code is mapped
                                ' with the right direction, even if the Signe field is handled
                                ' later in the loop.
                                Dim strSigne As String = strDonnee.Substring(intPosSigne - 1, intLongueurSigne).Trim

                                ' Selon la valeur extraite du signe, associer un code opé
                                ' Si le signe est négatif...
                                If strSigne = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                    If blnModeTest Then Continue For
                                    DR("CODE_OPERATION") = associerCodeOpe(strDonneeExtraite, "DEBIT")
                                Else
                                    If Not blnModeTest Then DR("CODE_OPERATION") = associerCodeOpe(strDonneeExtraite, "CREDIT")
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Montant
                                ' Analyse du montant selon les paramètres du fichier de format.

                                Dim strMontant As String = strDonneeExtraite
                                Dim strMontantEnTableau() As String = Split(strMontant, gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurCentimes)
                                Dim strEntier As String = strMontantEnTableau(0)
                                If gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers <> "" Then strEntier = strEntier.Replace(gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers, "")
                                Dim strDecimales As String = String.Empty

                                If strMontantEnTableau.Length > 1 Then strDecimales = strMontantEnTableau(1)

                                dblMontant = Double.Parse(strEntier)

                                If strDecimales.Length > 0 Then
                                    dblMontant += Double.Parse(strDecimales) / Math.Pow(10, strDecimales.Length)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Devise
                                DR("DEVISE") = strDonneeExtraite.Replace(Chr(34), "")

                            Case EnumerateursEcrituresComptables.EnumChamp.Signe
                                ' Si le signe est négatif...
                                If strDonneeExtraite = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                    ' The negation applies to dblMontant as it stands, so it only
                                    ' survives if Montant was handled before Signe in enumeration
                                    ' order; a later Montant case replaces the value.
                                    dblMontant *= -1
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Libelle
                                If strDonneeExtraite.Length > 31 Then
                                    DR("LIBELLE_OPERATION") = ReplaceAccent(strDonneeExtraite.Substring(0, 31))

                                Else
                                    DR("LIBELLE_OPERATION") = ReplaceAccent(strDonneeExtraite)
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.MontantCredit
                                dblMontant = Double.Parse(strDonneeExtraite)

                            Case EnumerateursEcrituresComptables.EnumChamp.MontantDebit
                                dblMontant = Double.Parse(strDonneeExtraite) * -1

                            Case EnumerateursEcrituresComptables.EnumChamp.NumeroDePiece
                                If strDonneeExtraite.Length > 7 Then
                                    DR("NUM_PIECE") = strDonneeExtraite.Substring(strDonneeExtraite.Length - 7, 7)
                                Else
                                    DR("NUM_PIECE") = strDonneeExtraite
                                End If

                            Case EnumerateursEcrituresComptables.EnumChamp.Reference
                                If strDonneeExtraite.Length > 16 Then
                                    DR("REF_OPERATION") = strDonneeExtraite.Substring(0, 16)
                                Else
                                    DR("REF_OPERATION") = strDonneeExtraite
                                End If

                        End Select

                    Next

                    ' The fixed-width path applies no currency conversion, so both columns hold
                    ' the same signed amount.
                    DR("MONTANT") = dblMontant
                    DR("MONTANT_OPERATION") = dblMontant
            End Select

            ' Fills the defaults and the display labels (company, account, operation) and derives
            ' a missing value date.
            ComblerChampsEcriture(DR)

        Catch ex As Exception

            ' A cancel goes up unchanged; any other error is recorded in lstErreurs and logged,
            ' and the line is rejected by setting DR to Nothing.
            If ex.Message = strProcessAnnuleParUtilisateur Then Throw New Exception(strProcessAnnuleParUtilisateur)

            If lstErreurs Is Nothing Then lstErreurs = New List(Of String)
            lstErreurs.Add(ex.Message)

            Erreur(ex, "Erreur lors de la récupération des champs de l'écriture")
            DR = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Reads the DEBIT and CREDIT flags of the operation and sets intSigne only when exactly one
    ''' flag is set; both or neither leave the sign given by the caller. The code is padded, so "1"
    ''' is looked up as "01". A database error is logged at severity 2 and the sign is left
    ''' unchanged.
    ''' </summary>
    Public Sub GetSigneFromOperation(CodeOperation As String, ByRef intSigne As Integer)

        Try

            Dim SQL As String = "SELECT DEBIT, CREDIT FROM OPERATION WHERE ECR_CODEOPE = '" & TurboDLL.General.CleanSqlArgument(CodeOperation).PadLeft(2, "0"c) & "'"
            Dim DR As DataRow = RecupererDonneesDataRow(SQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO)

            If Not DR Is Nothing AndAlso Not IsNothing(DR) Then

                Dim debit As Boolean = TurboDLL.General.TransformeCBool(DR("DEBIT"))
                Dim credit As Boolean = TurboDLL.General.TransformeCBool(DR("CREDIT"))

                If debit AndAlso Not credit Then
                    intSigne = -1
                ElseIf credit AndAlso Not debit Then
                    intSigne = 1
                End If

            End If

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors de la récupération du signe depuis le code opération " & CodeOperation & " : " & ex.Message)

        End Try



    End Sub

    ''' <summary>
    ''' Returns "1" when association popups are off and "91" for an empty code. Otherwise it looks
    ''' up the mapped code, after offering the selection dialog for an unknown code unless
    ''' remembering is on. An Abort from that dialog throws the cancel marker through
    ''' arreterIntegration.
    ''' </summary>
    Public Function associerCodeOpe(strDonnee As String, strSens As String) As String

        If Not gblnAfficherPopupAssociationCompteOuOperation Then Return 1
        If strDonnee = "" Then Return 91

        Dim index As Integer
        Dim valDefault() As String = {"A1", "A2", "A3", "A4", "A5", "A6", "B1", "B2", "B3", "B4", "B5", "B6"}
        Dim retour As String
        Dim res As Integer

        Dim msg As String = String.Empty

        If Not gFormatIntegrationEcrituresComptables.ElementsCustom Is Nothing Then
            ' Shows the user which indicator means credit and which means debit; "--" when no
            ' custom settings are loaded.
            msg = $"{gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit} pour Crédit, {gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit} pour Débit"
        Else
            msg = "--"
        End If

        If Not gDictionaryOperations.ContainsKey(strDonnee) Then
            If Not gblnMemoriserRattacherLesCodesOpe Then
                Dim clsForm As New ClsModalForm(ClsModalForm.Type_Form.FormSelectionEcrituresComptables, gfrmMainForm, strDonnee, EnumerateursEcrituresComptables.EnumTypeSelection.Operation, strSens, msg)
                Select Case clsForm.ShowDialog()
                    Case DialogResult.Abort
                        arreterIntegration()
                End Select
            End If
        End If

        Dim val As String = gDictionaryOperations(strDonnee)
        strDonnee = gDictionaryOperations(strDonnee)
        ' Letter codes A1..B6 are returned as they are. Any other mapped value goes through
        ' Integer.TryParse, so "7" gives "7" and a non-numeric value gives "0", because res keeps
        ' its default.
        index = Array.IndexOf(valDefault, strDonnee)

        If index <> -1 Then
            Return strDonnee
        Else
            If Not Integer.TryParse(strDonnee, res) Then
                strDonnee = ""
            End If
            Return res.ToString
        End If

    End Function

    ''' <summary>
    ''' Stops the run by throwing the marker message, which every catch in this module rethrows
    ''' until IntegrerFichier returns False.
    ''' </summary>
    Public Sub arreterIntegration()

        Throw New Exception(strProcessAnnuleParUtilisateur)

    End Sub

    ''' <summary>
    ''' Checks, in this order, that the folder exists and is readable, that the file is not a .BAK
    ''' and is readable, and that a format is loaded. It then reads up to 3001 bytes to find a line
    ''' break and parses one data line in test mode. Any failure sets strMessageErreur and returns
    ''' False. An exception that reaches the outermost catch leaves the function at its end, which
    ''' returns False, the default for Boolean.
    ''' </summary>
    Public Function isFichierEcritureComptableIntegrable(strCheminCompletFichierPP As String, ByRef strMessageErreur As String, Optional strFormatPP As String = "") As Boolean


        Try
            'Verifications avant la lecture.
            'Si le dossier spécifié n'existe pas...
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strCheminCompletFichierPP)) Then
                strMessageErreur = "Le dossier " & System.IO.Path.GetDirectoryName(strCheminCompletFichierPP) & " est inexistant."
                Return False
            End If

            'Si aucune habilitation sur ce dossier...
            If isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(strCheminCompletFichierPP)) = False Then
                strMessageErreur = "Le dossier " & System.IO.Path.GetDirectoryName(strCheminCompletFichierPP) & " est inaccessible."
                Return False
            End If

            If System.IO.Path.GetExtension(strCheminCompletFichierPP).ToUpper = ".BAK" Then
                strMessageErreur = "Le fichier " & strCheminCompletFichierPP & " est un fichier .BAK."
                Return False
            End If

            'Si aucune habilitation en lecture sur ce fichier...
            If isLectureFichierAuthorisee(strCheminCompletFichierPP) = False Then
                strMessageErreur = "La lecture du fichier " & strCheminCompletFichierPP & " n'est pas autorisée."
                Return False
            End If

            If IsNothing(gFormatIntegrationEcrituresComptables) Then
                Dim strErr As String = String.Empty
                If Not RecupererFormatIntegrationEcrituresComptables(strMessageErreur) Then
                    If strFormatPP = "" Then
                        'Erreur : erreur lors de la récupération du format d'intégration des écritures.
                        Alerte1.AlerteAfficherMessage(890002, strMessageErreur, "", "")
                        Return False
                    End If
                End If
            End If

            'Si la lecture est possible, alors j'examine le contenu du fichier.

            Dim bloc(3000) As Byte
            Dim srReadFichier As System.IO.FileStream = New System.IO.FileStream(strCheminCompletFichierPP, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim strBloc As String = String.Empty

            Try
                Dim byteLu As Integer = srReadFichier.Read(bloc, 0, bloc.Length)

                ' Only line breaks are searched for, so decoding the block as UTF-8 is enough.
                ' Bytes past the number actually read stay zero and add no break.
                Dim strConversion As String = System.Text.Encoding.UTF8.GetString(bloc)

                strBloc = strConversion
                If Not srReadFichier Is Nothing Then srReadFichier.Close()

                ' Rechercher un retour chariot.
                If InStr(strBloc, vbCr) = 0 AndAlso
                    InStr(strBloc, vbLf) = 0 AndAlso
                    InStr(strBloc, vbCrLf) = 0 Then

                    ' A file with no CR or LF in its first block is taken as not being line-based.
                    strMessageErreur = "Retour Chariot Absent"

                    Return False
                End If

                'Gestion de l'en-tête
                Dim blnLigneEnTete As Boolean = False
                If strFormatPP = "Spécifique" Then
                    gFormatIntegrationEcrituresComptables = New CLSFormatIntegrationEcritureComptable(strFormatPP)
                    blnLigneEnTete = gFormatIntegrationEcrituresComptables.ElementsCustom.PresenceLigneEnEte
                Else
                    blnLigneEnTete = gFormatIntegrationEcrituresComptables.LigneEnTete
                End If

                ' Reopened with Encoding.Default, the same encoding IntegrerFichier uses, so the
                ' test line is decoded as it will be during integration.
                Dim oSrRead As New System.IO.StreamReader(strCheminCompletFichierPP, System.Text.Encoding.Default)
                Dim ligneATester As String = oSrRead.ReadLine

                If blnLigneEnTete Then
                    ' When a header is declared, the second line is the one tested.
                    ligneATester = oSrRead.ReadLine
                End If
                ' Line number of the tested line, read by RecupChampsEcritureAsDatarow.
                gIntLigne = If(blnLigneEnTete, 2, 1)

                Dim ecr As CLSEcritureComptable = Nothing
                Dim lstErreurs As New List(Of String)
                Dim DR As DataRow = Nothing

                Try
                    ' Test mode opens no mapping dialog and skips the currency lookup, so checking
                    ' a file never prompts the user.
                    RecupChampsEcritureAsDatarow(ligneATester, strCheminCompletFichierPP, DR, True, lstErreurs)
                Finally
                    oSrRead.Close()
                End Try

                If DR Is Nothing Then
                    ' The message names the format, or "spécifique" when it has no name, and
                    ' appends every parser error on its own line.
                    strMessageErreur = "Ce fichier n'est pas un fichier d'écritures de format " & If(TurboDLL.General.IsEmpty(gFormatIntegrationEcrituresComptables.NomFormat), "spécifique", gFormatIntegrationEcrituresComptables.NomFormat) & If(Not lstErreurs Is Nothing AndAlso lstErreurs.Count > 0, " : " & vbCrLf & String.Join(vbCrLf, lstErreurs.ToArray), "")
                    Return False
                End If

                Return True

            Catch ex As Exception

                'Erreur : erreur d'accès au dossier.
                Alerte1.AlerteAfficherMessage(890001, strCheminCompletFichierPP, ex.Message, "")

                Return False

            End Try

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Counts every ReadLine result, so a last line without a trailing break is still counted and
    ''' an empty file gives 0.
    ''' </summary>
    Public Function CountLinesInFile(f As String) As Int32
        Dim counter As Long = 0
        Using sRead As New System.IO.StreamReader(f)
            While (Not sRead.ReadLine() Is Nothing)
                counter += 1
            End While
        End Using
        Return counter
    End Function

    ''' <summary>
    ''' Reads the path and format from bpeuro.ini in the application folder; "-1" comes back for a
    ''' missing key.
    ''' </summary>
    Public Sub RecupererInfosIntegration(ByRef strFormat As String, ByRef strChemin As String)

        Dim gestionnaireConfigIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
        strChemin = gestionnaireConfigIni.LireINI("IntegrationEcrituresComptables", "Chemin", "-1")
        strFormat = gestionnaireConfigIni.LireINI("IntegrationEcrituresComptables", "Format", "-1")

    End Sub

    ''' <summary>
    ''' Returns the line count, less one when the format declares a header. Nothing returned from an
    ''' Integer function gives 0, so a file that fails the check counts 0 entries.
    ''' </summary>
    Public Function RecupererNbEcritures(strNomFichierPP As String, ByRef strMessageErreur As String, strFormat As String) As Integer
        Dim intNbEcritures As Integer = 0

        Try
            If isFichierEcritureComptableIntegrable(strNomFichierPP, strMessageErreur, strFormat) Then

                ' Si la première ligne ne doit pas être prise en compte,
                If gFormatIntegrationEcrituresComptables.LigneEnTete Then

                    intNbEcritures = CountLinesInFile(strNomFichierPP) - 1

                Else
                    intNbEcritures = CountLinesInFile(strNomFichierPP)

                End If
                Return intNbEcritures
            Else
                Return Nothing
            End If
        Catch ex As Exception
            strMessageErreur = ex.Message

            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Builds gFormatIntegrationEcrituresComptables from the format name stored in the ini; a
    ''' missing name gives "Format non trouvé" and False.
    ''' </summary>
    Public Function RecupererFormatIntegrationEcrituresComptables(ByRef strMessageErreurPP As String) As Boolean

        Try
            ' Le format est un attribut de Intégration.frm
            Dim strFormatFichierEcriture As String = GBPEuroIni.LireINI("IntegrationEcrituresComptables", "Format", "-1")
            If strFormatFichierEcriture <> "-1" Then
                gFormatIntegrationEcrituresComptables = New CLSFormatIntegrationEcritureComptable(strFormatFichierEcriture)
                Return True
            Else
                strMessageErreurPP = "Format non trouvé"
                Return False
            End If

        Catch ex As Exception

            strMessageErreurPP = ex.Message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Returns 1 when popups are off. Otherwise an unknown code opens the account dialog unless
    ''' remembering is on, and Abort throws the cancel marker. The mapped text is then parsed, so
    ''' "51200000" mapped to "3" gives 3. A code still missing, or a non-numeric mapping, returns
    ''' −1.
    ''' </summary>
    Private Function associerCompte(strDonnee As String) As Integer

        If Not gblnAfficherPopupAssociationCompteOuOperation Then Return 1
        Dim res As Integer = -1

        If Not gDictionaryComptes.ContainsKey(strDonnee) Then
            If Not gblnMemoriserRattacherAAucunCompte Then
                Dim clsForm As New ClsModalForm(ClsModalForm.Type_Form.FormSelectionEcrituresComptables, gfrmMainForm, strDonnee, EnumerateursEcrituresComptables.EnumTypeSelection.Compte, "", "")
                Select Case clsForm.ShowDialog()
                    Case DialogResult.Abort
                        arreterIntegration()
                End Select
            End If
        End If

        Try
            strDonnee = gDictionaryComptes(strDonnee)
            res = Integer.Parse(strDonnee)
        Catch
            strDonnee = ""
        End Try

        Return res

    End Function

    ''' <summary>
    ''' Lowercases first, so "JJ/MM/AAAA" becomes "jj/mm/aaaa", then "dd/mm/aaaa", then
    ''' "dd/mm/yyyy", then "dd/MM/yyyy". Only pairs of a and m are converted.
    ''' </summary>
    Private Function conversionFormatDate(strFormatDate As String) As String

        Dim strret As String

        strret = LCase(strFormatDate)

        ' Convertir les jours.
        strret = Replace(strret, "j", "d")

        ' Convertir les années.
        strret = Replace(strret, "aa", "yy")

        ' Convertir les mois.
        strret = Replace(strret, "mm", "MM")

        conversionFormatDate = strret

    End Function

    ''' <summary>
    ''' Picks the operation-date or value-date pattern of the format, converts it to .NET letters
    ''' and parses exactly. A value that does not parse returns Nothing, which for DateTime is
    ''' DateTime.MinValue rather than a null.
    ''' </summary>
    Private Function associerDate(strDonnees As String, EnumTypeDate As EnumerateursEcrituresComptables.EnumChamp) As DateTime

        Try
            Dim ecritureParsed As Boolean

            Dim strFormat As String = String.Empty
            Select Case EnumTypeDate

                Case EnumerateursEcrituresComptables.EnumChamp.DateOpe
                    strFormat = gFormatIntegrationEcrituresComptables.FormatDate
                Case EnumerateursEcrituresComptables.EnumChamp.DateValeur
                    strFormat = gFormatIntegrationEcrituresComptables.FormatDateValeur

            End Select
            strFormat = conversionFormatDate(strFormat)

            Dim datFinale As New DateTime

            ecritureParsed = Date.TryParseExact(strDonnees, strFormat, Nothing, Globalization.DateTimeStyles.AdjustToUniversal, datFinale)

            If ecritureParsed Then
                Return datFinale
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Erreur(ex, "Erreur lors du parse de la date")
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Builds a CLSEcritureComptable from one line, loading the format by name or from the ini. For
    ''' "Spécifique" it decodes the stored custom settings and checks the required columns, the
    ''' amount and the date before parsing by TypeSeparation. The Finally block reloads the ini
    ''' format on every exit, so afterwards the global format is the ini one, whatever strFormatPP
    ''' was.
    ''' </summary>
    Private Function RecupChampsEcritureAsEcriture(strDonneePP As String, blnModeTest As Boolean, Optional strFormatPP As String = "", Optional ByRef lstErreurs As List(Of String) = Nothing) As CLSEcritureComptable

        Dim strSeparateur As String
        Dim strEcrUtiSai As String = String.Empty
        Dim strNumCpt As String = String.Empty

        Try

            lstErreurs.Clear()

            Dim objecret As CLSEcritureComptable = Nothing

            If strFormatPP <> "" Then
                gFormatIntegrationEcrituresComptables = New CLSFormatIntegrationEcritureComptable(strFormatPP)
            Else

                Dim lblErr As String = String.Empty
                RecupererFormatIntegrationEcrituresComptables(lblErr)
                If Not TurboDLL.General.IsEmpty(lblErr) AndAlso Not lstErreurs Is Nothing Then lstErreurs.Add(lblErr)

            End If

            If IsNothing(gFormatIntegrationEcrituresComptables) Then
                Dim strErr As String = String.Empty
                If Not RecupererFormatIntegrationEcrituresComptables(strErr) Then
                    'Erreur : erreur lors de la récupération du format d'intégration des écritures.
                    Alerte1.AlerteAfficherMessage(890002, strErr, "", "")
                    If Not lstErreurs Is Nothing Then lstErreurs.Add(strErr)
                    Return Nothing
                End If
            End If

            Try

                objecret = New CLSEcritureComptable

                'S'il s'agit d'un format SPECIFIQUE, préparer les variables
                If strFormatPP = "Spécifique" Then

                    ' DisplayExpression holds the base64 text of the serialised settings between
                    ' single quotes; the quotes are removed before decoding.
                    Dim strConfigSpe = TransformeCStr(gFormatIntegrationEcrituresComptables.datatableCustom.DisplayExpression.Replace("'", ""))
                    Dim strConfig As String = FromBase64(strConfigSpe)

                    Dim ElementsAReporter As IntegrationEcrituresComptablesElementsABackuperDansLeXML = CType(General.DeserializeXMLToObject(strConfig, GetType(IntegrationEcrituresComptablesElementsABackuperDansLeXML)), IntegrationEcrituresComptablesElementsABackuperDansLeXML)

                    Dim strdelimiteur As String = ElementsAReporter.separateurDeDonnees
                    Dim strFormatDate As String = ElementsAReporter.FormatDate
                    Dim strIndicateurCredit As String = ElementsAReporter.IndicateurCredit
                    Dim strIndicateurDebit As String = ElementsAReporter.IndicateurDebit
                    Dim blnPresenceLigneEnTete As Boolean = ElementsAReporter.PresenceLigneEnEte

                    Dim strResultats As New List(Of String)
                    Dim indexDebutFin As New List(Of Integer)

                    Dim blnFormatFixe As Boolean = False

                    Select Case strdelimiteur
                        Case "Point virgule"
                            strdelimiteur = ";"
                        Case "Virgule"
                            strdelimiteur = ","
                        Case "Tabulation"
                            strdelimiteur = vbTab
                        Case "Espace"
                            strdelimiteur = " "
                        Case "Fixe"
                            blnFormatFixe = True
                    End Select
                    strFormatDate = strFormatDate.Replace("a", "y").Replace("j", "d").Replace("m", "M")

                    Dim strValeurs As String()

                    If blnFormatFixe Then
                        gFormatIntegrationEcrituresComptables.TypeSeparation = EnumerateursEcrituresComptables.EnumTypeSeparationFormat.LargeurFixe

                        With indexDebutFin
                            .Add(0)
                            .Add(strDonneePP.Length)
                            .AddRange(ElementsAReporter.ListeDelimiteurs)
                            .Sort()
                        End With

                        For index As Integer = 0 To indexDebutFin.Count - 2
                            Dim strRes As String = Trim(strDonneePP.Substring(indexDebutFin(index), indexDebutFin(index + 1) - indexDebutFin(index)))
                            strResultats.Add(strRes)
                        Next

                        strValeurs = strResultats.ToArray

                    Else
                        strValeurs = Split(strDonneePP, strdelimiteur)
                    End If

                    ' Fewer than two values means the line could not be cut with the chosen
                    ' separator.
                    If strValeurs.Length < 2 Then Throw New Exception("Le fichier n'a pas pu être analysé selon le format passé en paramètre")

                    Try

                        ' A custom format needs a Compte column, and either a Montant column or
                        ' both separate credit and debit columns.
                        If Not gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Compte") Then Throw New Exception("Compte absent du format")
                        If Not gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant") Then
                            If Not gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant en crédit") Then Throw New Exception("Montant absent du format et montant en crédit absent")
                            If Not gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant en Débit") Then Throw New Exception("Montant absent du format et montant en débit absent")
                        End If


                        Dim strMontant As String
                        Dim dblMontant As Double = 0
                        Dim dateValeur As New Date

                        'Test sur le montant
                        strMontant = ""

                        If gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant") Then
                            strMontant = getFromArray(strValeurs, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant")).ToString.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                        Else

                            Dim strMontantCredit As String = String.Empty
                            Dim strMontantDebit As String = String.Empty

                            If gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant en crédit") Then strMontantCredit = getFromArray(strValeurs, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant en crédit")).ToString.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                            If gFormatIntegrationEcrituresComptables.datatableCustom.Columns.Contains("Montant en Débit") Then strMontantDebit = getFromArray(strValeurs, gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Montant en Débit")).ToString.Replace(",", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator).Replace(".", Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                            If Not IsEmpty(strMontantCredit) Then
                                strMontant = strMontantCredit
                            ElseIf Not IsEmpty(strMontantDebit) Then
                                ' Visual Basic converts the debit text to a number and back, so
                                ' "40" becomes "-40"; a filled credit column wins over the debit
                                ' column.
                                strMontant = -1 * strMontantDebit
                            Else
                                Throw New Exception("Montant débit et montant crédit non renseignés")
                            End If

                        End If

                        If Not Double.TryParse(strMontant, dblMontant) Then Throw New Exception("Montant incorrect")

                        'Test sur la date
                        If Not Date.TryParseExact(strValeurs(gFormatIntegrationEcrituresComptables.datatableCustom.Columns.IndexOf("Date")), strFormatDate, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dateValeur) Then Throw New Exception("Format de date incorrect")

                    Catch ex As Exception
                        ' Every check failure is recorded and the line is rejected.
                        If Not lstErreurs Is Nothing Then lstErreurs.Add(ex.Message)
                        Return Nothing
                    End Try

                End If


                'Fin Préparation Format Spécifique

                Select Case gFormatIntegrationEcrituresComptables.TypeSeparation

                    Case EnumerateursEcrituresComptables.EnumTypeSeparationFormat.Delimite

                        Dim strDonnee() As String
                        strDonnee = Split(strDonneePP, gFormatIntegrationEcrituresComptables.getSeparateur)

                        Dim CodeErreur As String = String.Empty

                        '################################################################################################################################################
                        ' TESTS DE BONNE FORMATION DU FICHIER D'ECRITURE (en informatique classique, 1 Test de Non régression par test doit être défini)
                        '################################################################################################################################################

                        ' Test sur le nombre d'éléments lus; s'il est inférieur à la quantité requise par le format, il y a erreur
                        If strDonnee.Length < gFormatIntegrationEcrituresComptables.NombreDeChampsParLigne Then
                            ' A line with fewer values than the format declares is rejected with a
                            ' message giving both counts.
                            CodeErreur = "Le nombre de données trouvé (" & strDonnee.Length & ") est inférieur au nombre de champs par ligne indiqué dans le format (" & gFormatIntegrationEcrituresComptables.NombreDeChampsParLigne & ")"
                            If Not lstErreurs Is Nothing Then lstErreurs.Add(CodeErreur)
                            Return Nothing
                        End If

                        ' Test sur le nombre de colonnes du fichier
                        If strDonnee.Length = 1 Then
                            CodeErreur = "Une seule donnée trouvée après découpage selon les délimiteurs"
                            If Not lstErreurs Is Nothing Then lstErreurs.Add(CodeErreur)
                            Return Nothing
                        End If

                        Dim dblMontant As Double = 0
                        Dim intSigne As Integer = 1

                        For i As Integer = 0 To strDonnee.Length
                            Select Case gFormatIntegrationEcrituresComptables.getChampAsEnum(i)

                                Case EnumerateursEcrituresComptables.EnumChamp.Commentaire
                                    If strDonnee(i).Length > 70 Then
                                        objecret.EcrCompl = strDonnee(i).Substring(0, 70)
                                    Else
                                        objecret.EcrCompl = strDonnee(i)
                                    End If

                                Case EnumerateursEcrituresComptables.EnumChamp.Compte
                                    If blnModeTest Then Continue For

                                Case EnumerateursEcrituresComptables.EnumChamp.DateOpe
                                    objecret.DateOpe = associerDate(strDonnee(i), EnumerateursEcrituresComptables.EnumChamp.DateOpe)

                                Case EnumerateursEcrituresComptables.EnumChamp.DateValeur
                                    objecret.DateVal = associerDate(strDonnee(i), EnumerateursEcrituresComptables.EnumChamp.DateValeur)

                                Case EnumerateursEcrituresComptables.EnumChamp.Libelle
                                    If strDonnee(i).Length > 31 Then
                                        objecret.EcrLibelle = strDonnee(i).Substring(0, 31)

                                    Else
                                        objecret.EcrLibelle = strDonnee(i)
                                    End If

                                Case EnumerateursEcrituresComptables.EnumChamp.Montant

                                    Dim strValDecoupage As String = strDonnee(i)
                                    ' When the first parse fails, for instance a dot under a
                                    ' culture whose decimal mark is a comma, the dot is swapped
                                    ' for a comma and the parse retried.
                                    Dim strValFinale As String = TurboDLL.BaseDeDonnees.FormaterMontantSQL(strValDecoupage)
                                    Try
                                        dblMontant = Double.Parse(strValFinale)
                                    Catch
                                        dblMontant = Double.Parse(Replace(strValFinale, ".", ","))
                                    End Try

                                Case EnumerateursEcrituresComptables.EnumChamp.Devise
                                    objecret.EcrDeviseTransmise = strDonnee(i)

                                Case EnumerateursEcrituresComptables.EnumChamp.MontantCredit
                                    Try
                                        dblMontant = Double.Parse(strDonnee(i))
                                    Catch
                                        dblMontant = Double.Parse(Replace(strDonnee(i), ".", ","))
                                    End Try

                                Case EnumerateursEcrituresComptables.EnumChamp.MontantDebit
                                    Try
                                        dblMontant = Double.Parse(strDonnee(i)) * -1
                                    Catch
                                        dblMontant = Double.Parse(Replace(strDonnee(i), ".", ",")) * -1
                                    End Try

                                Case EnumerateursEcrituresComptables.EnumChamp.NumeroDePiece
                                    If strDonnee(i).Length > 7 Then
                                        objecret.EcrNumPiece = strDonnee(i).Substring(strDonnee(i).Length - 7, 7)
                                    Else
                                        objecret.EcrNumPiece = strDonnee(i)
                                    End If

                                Case EnumerateursEcrituresComptables.EnumChamp.Reference
                                    If strDonnee(i).Length > 16 Then
                                        objecret.EcrRef = strDonnee(i).Substring(0, 16)
                                    Else
                                        objecret.EcrRef = strDonnee(i)
                                    End If

                                Case EnumerateursEcrituresComptables.EnumChamp.Signe
                                    If strDonnee(i) = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                        intSigne = -1
                                    End If

                                Case EnumerateursEcrituresComptables.EnumChamp.TypeOpe

                            End Select
                        Next

                        ' The sign column, when present and equal to SigneMoins, turns the amount
                        ' negative.
                        objecret.EcrMontantTransmis = dblMontant * intSigne

                    Case EnumerateursEcrituresComptables.EnumTypeSeparationFormat.LargeurFixe

                        'On Test s'il y a une définition sur les TYPES DE SEPARATION : LARGEUR FIXE
                        If Not gFormatIntegrationEcrituresComptables.ElementsCustom.ListeDelimiteurs Is Nothing AndAlso gFormatIntegrationEcrituresComptables.ElementsCustom.ListeDelimiteurs.Count > 0 Then
                            If gFormatIntegrationEcrituresComptables.ElementsCustom.separateurDeDonnees = "Fixe" Then

                                ' Leaves the fixed-width case when the custom "Fixe" settings
                                ' define boundaries, so no field is parsed here for that layout.
                                Exit Select

                            End If
                        End If

                        'Déclaration des variables spécifiquement utilisés pour les TYPES DE SEPARATIONS : LARGEUR FIXE
                        Dim strDonnee As String = strDonneePP
                        Dim dblMontant As Double = 0
                        Dim intSigne As Integer = 1

                        ' Pour chaque champ donné de la ligne d'écriture...
                        For Each eCh As EnumerateursEcrituresComptables.EnumChamp In System.Enum.GetValues(GetType(EnumerateursEcrituresComptables.EnumChamp))

                            ' Récupérer la position et la longueur du champ.
                            Dim intPositionDepart As Integer = gFormatIntegrationEcrituresComptables.PositionChamp(eCh)
                            ' Fields with no position or no width (−1) are skipped. Mid is 1-based
                            ' and returns a shorter or empty string past the end of the line
                            ' instead of throwing.
                            Dim intLongueur As Integer = gFormatIntegrationEcrituresComptables(eCh)
                            ' Si la position et la longueur sont spécifiées...
                            If intPositionDepart <> -1 AndAlso
                                intLongueur <> -1 Then

                                ' Récupérer la donnée concernée.
                                Dim strDonneeExtraite As String = Mid(strDonnee, intPositionDepart, intLongueur).Trim

                                ' Associer la donnée à un champ de l'écriture.
                                Select Case eCh

                                    Case EnumerateursEcrituresComptables.EnumChamp.Commentaire

                                        If strDonneeExtraite.Length > 70 Then
                                            objecret.EcrCompl = strDonneeExtraite.Substring(0, 70)
                                        Else
                                            objecret.EcrCompl = strDonneeExtraite
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.Compte
                                        If blnModeTest Then Continue For

                                    Case EnumerateursEcrituresComptables.EnumChamp.DateOpe
                                        objecret.DateOpe = associerDate(strDonneeExtraite, EnumerateursEcrituresComptables.EnumChamp.DateOpe)

                                    Case EnumerateursEcrituresComptables.EnumChamp.DateValeur
                                        objecret.DateVal = associerDate(strDonneeExtraite, EnumerateursEcrituresComptables.EnumChamp.DateValeur)

                                    Case EnumerateursEcrituresComptables.EnumChamp.Libelle
                                        If strDonneeExtraite.Length > 31 Then
                                            objecret.EcrLibelle = strDonneeExtraite.Substring(0, 31)

                                        Else
                                            objecret.EcrLibelle = strDonneeExtraite
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.Montant
                                        ' Analyse du montant selon les paramètres du fichier de format.

                                        Dim strMontant As String = strDonneeExtraite
                                        ' An empty amount returns Nothing and the line is ignored;
                                        ' the Finally block still reloads the format.
                                        If strMontant.Length = 0 Then Return Nothing 'ignorer la ligne
                                        Dim strMontantEnTableau() As String = Split(strMontant, gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurCentimes)
                                        Dim strEntier As String = strMontantEnTableau(0)
                                        If gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers <> "" Then strEntier = strEntier.Replace(gFormatIntegrationEcrituresComptables.FormatMontant.SeparateurMilliers, "")
                                        Dim strDecimales As String = String.Empty

                                        If strMontantEnTableau.Length > 1 Then strDecimales = strMontantEnTableau(1)

                                        dblMontant = Double.Parse(strEntier)

                                        If strDecimales.Length > 0 Then
                                            dblMontant += Double.Parse(strDecimales) / Math.Pow(10, strDecimales.Length)
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.Devise
                                        objecret.EcrDeviseTransmise = strDonneeExtraite

                                    Case EnumerateursEcrituresComptables.EnumChamp.MontantCredit
                                        Try
                                            dblMontant = Double.Parse(strDonneeExtraite)
                                        Catch
                                            dblMontant = Double.Parse(Replace(strDonneeExtraite, ".", ","))
                                        End Try

                                    Case EnumerateursEcrituresComptables.EnumChamp.MontantDebit
                                        Try
                                            dblMontant = Double.Parse(strDonneeExtraite) * -1
                                        Catch
                                            dblMontant = Double.Parse(Replace(strDonneeExtraite, ".", ",")) * -1
                                        End Try

                                    Case EnumerateursEcrituresComptables.EnumChamp.NumeroDePiece
                                        If strDonneeExtraite.Length > 7 Then
                                            objecret.EcrNumPiece = strDonneeExtraite.Substring(strDonneeExtraite.Length - 7, 7)
                                        Else
                                            objecret.EcrNumPiece = strDonneeExtraite
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.Reference
                                        If strDonneeExtraite.Length > 16 Then
                                            objecret.EcrRef = strDonneeExtraite.Substring(0, 16)
                                        Else
                                            objecret.EcrRef = strDonneeExtraite
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.Signe
                                        ' Si le signe est négatif...
                                        If strDonneeExtraite = gFormatIntegrationEcrituresComptables.FormatMontant.SigneMoins Then
                                            intSigne = -1
                                        End If

                                    Case EnumerateursEcrituresComptables.EnumChamp.TypeOpe


                                End Select
                            End If
                        Next

                        ' Debit columns already carry a minus sign, and the sign column applies on
                        ' top of the amount.
                        objecret.EcrMontantTransmis = dblMontant * intSigne

                End Select

                ComblerChampsEcriture(objecret)

                Return objecret

            Catch ex As Exception
                Erreur(ex, "Erreur lors de la récupération des champs de l'écriture")
                If Not lstErreurs Is Nothing Then lstErreurs.Add(ex.Message)
                Return Nothing
            End Try

        Catch ex As Exception
            If Not lstErreurs Is Nothing Then lstErreurs.Add(ex.Message)
            Return Nothing
        Finally

            Dim lblErr As String = ""
            ' Runs on every exit, including early returns, and restores the ini format.
            RecupererFormatIntegrationEcrituresComptables(lblErr)

        End Try

    End Function

    ''' <summary>
    ''' Shows a message box when the GENERAL/Debug key of the ini is true, and always appends the
    ''' text, the failing method, the message and the stack trace to the log.
    ''' </summary>
    Public Sub Erreur(ex As Exception, Optional strTexteErreur As String = Nothing)

        If TurboDLL.General.TransformeCBool(GBPEuroIni.LireINI("GENERAL", "Debug", "False")) Then
            MsgBox(strTexteErreur & vbCrLf & ex.TargetSite.Name & " : " & ex.Message)
        End If

        EcritErreur(strTexteErreur & "[" & ex.TargetSite.Name & "] : " & ex.Message & vbCrLf & ex.StackTrace)

    End Sub

    ''' <summary>
    ''' On Error Resume Next makes every failure here silent, including a missing log folder, so
    ''' logging never interrupts the integration. Each call opens the log, appends one timestamped
    ''' line and closes it.
    ''' </summary>
    Public Sub EcritErreur(ByVal strMessageErreurPP As String)

        On Error Resume Next
        Dim lngFichier As Object
        lngFichier = FreeFile()
        FileOpen(lngFichier, Application.StartupPath & "\log\logIntegrationEcritures.txt", OpenMode.Append)
        PrintLine(lngFichier, Date.Now & " " & strMessageErreurPP)
        FileClose(lngFichier)

    End Sub

    ''' <summary>
    ''' Code 91 stands in for an empty operation code and −1 for an empty account. Each try/catch
    ''' also covers a failing column read. The display columns are then filled from the lookup
    ''' dictionaries.
    ''' </summary>
    Private Sub ComblerChampsEcriture(ByRef DR As DataRow)

        'Verification de la coherence de CODE OPE 
        Try
            If DR("CODE_OPERATION").ToString() = String.Empty Then
                DR("CODE_OPERATION") = "91"
            End If
        Catch e As Exception
            DR("CODE_OPERATION") = "91"
        End Try

        'Verification de la coherence de DOS_CODE 
        Try
            If DR("DOS_CODE").ToString() = String.Empty Then
                DR("DOS_CODE") = -1
            End If
        Catch e As Exception
            DR("DOS_CODE") = -1
        End Try

        'Afficher la société en fonction du dos_code récupéré
        DR("SOC_NOM") = AssocierSociete(DR("DOS_CODE"))

        ' Integer.Parse selects the Integer overload of associerCompte, which returns the account
        ' label and opens no dialog.
        DR("DOS_INTITULE") = associerCompte(Integer.Parse(DR("DOS_CODE")))

        'Afficher le libellé de l'opérations récupérée dans le fichier
        DR("TYPE_OPERATION") = AssocierOperation(DR("CODE_OPERATION"))

        'Afficher automatiquement la date de valeur au cas ou elle n'a pu être convertie

        Try
            ' Only a DBNull value date is derived, by shifting DATE_ECHEANCE through
            ' ReleveDecalerDate for the operation and account. When that fails, the operation date
            ' is copied as it is.
            If IsDBNull(DR("DATE_VALEUR")) Then
                DR("DATE_VALEUR") = TurboDLL.Releve.ReleveDecalerDate(Date.Parse(DR("DATE_ECHEANCE")), DR("CODE_OPERATION").ToString(), DR("DOS_CODE").ToString())
            End If
        Catch ex As Exception
            DR("DATE_VALEUR") = DR("DATE_ECHEANCE")
        End Try

    End Sub

    ''' <summary>
    ''' A one-character code is padded, so "1" is looked up as "01"; a missing key returns the "no
    ''' operation" label.
    ''' </summary>
    Public Function AssocierOperation(key As String) As String

        Dim valeur As String = String.Empty

        If key.Length = 1 Then
            key = "0" & key
        End If

        Try
            valeur = DictionaryOperations.Item(key)
            Return valeur

        Catch ex As Exception

            Return "Rattaché à aucune opération"
        End Try

    End Function

    ''' <summary>
    ''' Returns the label of the account, or the "no account" label when the code is unknown, for
    ''' example −1.
    ''' </summary>
    Public Function associerCompte(key As Integer) As String

        Dim valeur As String = String.Empty

        Try
            valeur = DictionaryCompte.Item(key)
            Return valeur

        Catch ex As Exception

            Return "Rattaché à aucun compte"
        End Try

    End Function

    ''' <summary>
    ''' Resolves in two steps, account to company code and then company code to name; a miss at
    ''' either step returns the "no company" label.
    ''' </summary>
    Public Function AssocierSociete(intDosCode As Integer) As String

        Dim valeur As String = String.Empty

        Try

            Dim intSocCode As Integer
            intSocCode = DictionaryCompteSociete.Item(intDosCode)

            Dim strSocNom As String

            strSocNom = DictionarySociete.Item(intSocCode)

            Return strSocNom

        Catch ex As Exception

            Return "Rattaché à aucune société"

        End Try

    End Function

    ''' <summary>
    ''' Gives the entry object the same fallbacks as the row version: the operation date when the
    ''' value date holds its default, code 91, and account −1.
    ''' </summary>
    Private Sub ComblerChampsEcriture(ByRef ecrRetour As CLSEcritureComptable)

        'Verification de la bonne coherence de la DateVal
        If ecrRetour.DateVal = Nothing Then
            ecrRetour.DateVal = ecrRetour.DateOpe
        End If

        If ecrRetour.EcrCodeOpe = String.Empty Then
            ecrRetour.EcrCodeOpe = "91"
        End If

        If ecrRetour.DosCode = Nothing Then
            ecrRetour.DosCode = -1
        End If

    End Sub

    ''' <summary>
    ''' Encodes the text with code page 1251 and decodes the bytes as ASCII. The .NET ASCII decoder
    ''' turns every byte above 127 into "?", so the result only holds ASCII characters.
    ''' </summary>
    Public Function ReplaceAccent(Chaine As String) As String

        '**************************************'
        'Calcul lorsqu'il y a un code Unicode  '
        '**************************************'

        Dim bytes() As Byte = System.Text.Encoding.GetEncoding(1251).GetBytes(Chaine)

        Dim s As String = System.Text.Encoding.ASCII.GetString(bytes)

        Return s

    End Function

End Module
