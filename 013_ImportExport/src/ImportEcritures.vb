' Imports semicolon-separated bank entries into the ECRITURE table and writes an import report. It
' also builds Operation objects, either from parsed entries or at random, and renders them as
' fixed-width "04" and "05" text lines. Importer first calls analyserFichier, which resets the
' module lists rap, gRecapitulatif and ListeEcritures and fills them by calling analyseLigne on
' every data line. Importer then inserts each parsed entry, marks failures on the matching report
' entries in place, and finally calls ecrireRapport. Random generation draws words from
' lstLibelle, reads gintNbOpeCommentaireMax, and uses a lazily cached view of the OPERATION table
' through GenererCodeOperation and MontantCorrect.
Imports ImportExport.General
Imports System.IO
Imports System.Text
''' <summary>
''' Module fields live for the whole process; rap, ListeEcritures and gRecapitulatif always describe
''' the most recent file passed to analyserFichier, until the next import replaces them.
''' </summary>
Module ImportEcritures

    'Nombre d'opération de commentaire à générer au maxi par opération normale
    Public gintNbOpeCommentaireMax As Integer = 0

    'Liste des entrées de rapport
    Dim rap As New List(Of EntreeRapportMeta)

    'Montant total des mouvements
    Public decMontantTotal As Decimal = 0
    Private lstOperation As New List(Of Operation)

    'Liste des écritures
    Public ListeEcritures As New List(Of CLSEcriture)

    'Libellés d'opération génériques
    Public lstLibelle As New List(Of String)(New String() {"OPE 356", "REF INT 12", "SALAIRE", "MON", "TEOI", "ENTRE. MON", _
                                                            "RIP", "ACHAT", "COTIS.", "CONCERT", "CE", "MIR", "IMMEUBLE", _
                                            "TRAVAUX", "BUREAU", "FOURNITURES", "LAMPES", "CANTINE", "CUISINE", "FOURN.", _
                                            "ISOLATION", "TABLE", "ECRAN", "INFORMATIQUE", "PAPIER", _
                                            "IMPRIMANTE", "REVETEMENT", "LOGICIEL", "VENTE", "TAB.", "ARCH", "SOL", "COMPT.", _
                                            "PIL.", "FOURN.", "DEMO.", "PRESENTATION.", "SECURITE", "COMM.", "COMMUNICATION", "CAFE", "SAL.", "BATIMENT."})

    'Data view of OPERATION table
    Private dvCodeOperation As DataView = Nothing

#Region "Fonctions et procédures d'import des écritures"

    ''' <summary>
    ''' Import a file containing operations
    ''' </summary>
    ''' <param name="strCheminCompletFichierSrc"></param>
    ''' <returns>"OK" if ok otherwise the error</returns>
    ''' <remarks></remarks>
    Public Function Importer(ByVal strCheminCompletFichierSrc As String) As String
        ' Nothing is written to the database unless at least one line parsed; when none did, the
        ' analysis message is returned as is and no report is written.
        Dim strStatutImport As String = analyserFichier(strCheminCompletFichierSrc)
        If strStatutImport <> "OK" Then
            Return strStatutImport
        Else
            ' i starts at -1 and is incremented first, so inside the loop it equals the position
            ' of ecr in ListeEcritures.
            Dim i As Integer = -1
            Dim numImportRecord As Integer = 0
            ' analyserFichier adds an entry to ListeEcritures only when it marks the report entry
            ' correct, in the same order, so rapEcritures(i) is the report entry for
            ' ListeEcritures(i); these are the same objects held in rap, so flags set here show up
            ' in ecrireRapport.
            Dim rapEcritures As List(Of EntreeRapportMeta) = rap.FindAll(Function(r) r.isCorrect)
            For Each ecr As CLSEcriture In ListeEcritures
                i += 1
                'REQUETE 0
                Dim requeteInsertEcriture As New TurboDLL.CLSRequeteInsert("ECRITURE")

                ' Main entry: ECR_COMMENTAIRE 0 distinguishes it from the complementary row below,
                ' which gets -1, while ECR_PREV -1 and the zeroed reconciliation flags are fixed
                ' for every imported row.
                requeteInsertEcriture.addInteger("DOS_CODE", ecr.DosCode.ToString)
                requeteInsertEcriture.addInteger("ECR_05", 0)
                requeteInsertEcriture.add("ECR_MOTIF_REJET", ecr.EcrMotifRejet, 4, True)
                requeteInsertEcriture.add("ECR_CODEOPE", ecr.EcrCodeOpe, 2, True)
                requeteInsertEcriture.addInteger("ECR_PREV", -1)
                requeteInsertEcriture.add("ECR_OPE_INTERNE", ecr.CodeOpeInterne, 4, True)
                requeteInsertEcriture.addDate("ECR_DATEOPE", ecr.DateOpe.ToString())
                requeteInsertEcriture.addDate("ECR_DATEVAL", ecr.DateVal.ToString())
                requeteInsertEcriture.add("ECR_LIBELLE", ecr.EcrLibelle, 250, True)
                requeteInsertEcriture.add("ECR_NUMPIECE", ecr.EcrNumPiece, 7, True)
                requeteInsertEcriture.add("ECR_EXO", ecr.EcrEXO, 1, True)
                requeteInsertEcriture.add("ECR_REF", ecr.EcrRef, 250, True)
                requeteInsertEcriture.addMontant("ECR_MONTANT_TRANSMIS", ecr.EcrMontantTransmis.ToString())
                requeteInsertEcriture.add("ECR_DEVISE_TRANSMISE", ecr.EcrDeviseTransmise, 3, True)
                requeteInsertEcriture.add("ECR_DMO", ecr.EcrDMO, 1, True)
                requeteInsertEcriture.addMontant("ECR_MONTANT_ORIGINE", ecr.EcrMontantOrigine.ToString())
                requeteInsertEcriture.add("ECR_05_CODE", ecr.Ecr05Code, 0, True)
                requeteInsertEcriture.addInteger("ECR_COMMENTAIRE", 0)
                requeteInsertEcriture.addInteger("PASSE_DANS_RAPPRO", 0)
                requeteInsertEcriture.addInteger("RAPPROCHE", 0)
                Dim message As String = String.Empty
                ' AddRequeteTransaction returns a success flag and fills message when it fails;
                ' the same message variable is reused by the later steps for this entry.
                If (TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteInsertEcriture.ToRequeteString(False, False), TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, message, Nothing, Nothing)) Then
                    'On peut insérer l'écriture complémentaire
                    If (Not General.IsEmpty(ecr.EcrCompl, True)) Then
                        ' Read right after the main insert and before the second one, so il is the
                        ' identifier of the main entry just written.
                        Dim il As Integer = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), -1, Nothing, Nothing)

                        'REQUETE 1
                        Dim requeteInsert05 As New TurboDLL.CLSRequeteInsert("ECRITURE")
                        requeteInsert05.addInteger("DOS_CODE", ecr.DosCode.ToString)
                        requeteInsert05.addInteger("ECR_05", 0)
                        ' ECR_NUM_04 links the complementary row back to the main entry through
                        ' its identifier il.
                        requeteInsert05.addInteger("ECR_NUM_04", il)
                        requeteInsert05.add("ECR_COMPL", ecr.EcrCompl, 250, True)
                        requeteInsert05.add("ECR_MOTIF_REJET", ecr.EcrMotifRejet, 4, True)
                        requeteInsert05.add("ECR_CODEOPE", ecr.EcrCodeOpe, 2, True)
                        requeteInsert05.addInteger("ECR_PREV", -1) 'ce champ ne doit être rempli que lors de run en mode "comptabilité"

                        requeteInsert05.add("ECR_OPE_INTERNE", ecr.CodeOpeInterne, 4, True)
                        requeteInsert05.addDate("ECR_DATEOPE", ecr.DateOpe.ToString())
                        requeteInsert05.addDate("ECR_DATEVAL", ecr.DateVal.ToString())
                        requeteInsert05.add("ECR_LIBELLE", ecr.EcrLibelle, 250, True)
                        requeteInsert05.add("ECR_NUMPIECE", ecr.EcrNumPiece, 7, True)
                        requeteInsert05.add("ECR_EXO", ecr.EcrEXO, 1, True)
                        requeteInsert05.add("ECR_REF", ecr.EcrRef, 250, True)
                        requeteInsert05.addMontant("ECR_MONTANT_TRANSMIS", ecr.EcrMontantTransmis.ToString())
                        requeteInsert05.add("ECR_DEVISE_TRANSMISE", ecr.EcrDeviseTransmise, 3, True)
                        requeteInsert05.add("ECR_DMO", ecr.EcrDMO, 1, True)
                        requeteInsert05.addMontant("ECR_MONTANT_ORIGINE", ecr.EcrMontantOrigine.ToString())
                        requeteInsert05.add("ECR_05_CODE", ecr.Ecr05Code, 0, True)
                        requeteInsert05.addInteger("ECR_COMMENTAIRE", -1)
                        requeteInsert05.addInteger("PASSE_DANS_RAPPRO", 0)
                        requeteInsert05.addInteger("RAPPROCHE", 0)

                        ' On failure the main entry stays inserted, the report entry is flagged,
                        ' and Continue For skips the success count for this entry.
                        If Not (TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteInsert05.ToRequeteString(False, False), TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, message, Nothing, Nothing)) Then
                            rapEcritures(i).isCorrect = False
                            rapEcritures(i).listeMessages.Add("L'écriture complémentaire n'a pas pu être insérée correctement : " & message)
                            Continue For
                        End If
                        'On met à jour l'écriture avec le numéro de l'écriture complémentaire
                        Dim requeteUpdateEcrituresOperation As String = "UPDATE ECRITURE SET " _
                                                                    & "ECR_NUM_04 = " & il & " " _
                                                                    & "WHERE ECR_NUM = " & il
                        ' The statement is built by concatenation, but il is an Integer, so only
                        ' digits enter the SQL text.
                        If Not (TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteUpdateEcrituresOperation, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, message, Nothing, Nothing)) Then
                            rapEcritures(i).isCorrect = False
                            rapEcritures(i).listeMessages.Add("L'écriture n'a pas pu être mise à jour avec le numéro de l'écriture complémentaire : " & message)
                            Continue For
                        End If
                    End If
                    ' Counted only when the main insert and, where there is a complement, both
                    ' follow-up statements succeeded.
                    numImportRecord = numImportRecord + 1
                Else
                    ' Main insert failed, so no complementary row is attempted for this entry.
                    rapEcritures(i).isCorrect = False
                    rapEcritures(i).listeMessages.Add("L'écriture n'a pas pu être insérée correctement : " & message)
                End If
            Next
            ' Added before ecrireRapport so the count appears in the report footer.
            gRecapitulatif.Add(New clsRecapRapport("Nombre d'écritures prévisionnelles insérées", numImportRecord))

            'Ecriture du rapport d'import
            ecrireRapport()
            ' "OK" is returned even when some inserts failed; those failures are visible only in
            ' the report file.
            Return "OK"
        End If
    End Function

    ''' <summary>
    ''' Parses one data line with a fixed column layout into a CLSEcriture; a critical failure
    ''' (column count, dates, amount, RIB) adds the reason to entreeRapport and returns Nothing,
    ''' while a failure in the later text columns still returns the entry with a warning.
    ''' </summary>
    Public Function analyseLigne(ByVal strLigne As String, ByRef entreeRapport As EntreeRapportMeta) As CLSEcriture
        Dim ok As Boolean = True
        Dim ecr As New CLSEcriture
        Dim segments As String() ' Tableau destiné à acceuillir les segments qui seront délimités par ";"
        ok = True
        ' Split does no quoting, so a semicolon inside a text field shifts every following column.
        segments = strLigne.Split(";"c)

        'Vérification du nombre de colonnes
        If segments.Length < 5 Then
            ' With fewer than 5 columns even the original amount in column 4 is missing.
            entreeRapport.listeMessages.Add("Le nombre de champs est incorrect")
            Return Nothing
        End If

        'Vérification de la date de valeur
        If Date.TryParse(segments(0), ecr.DateVal) = False Then
            ' Date.TryParse uses the current culture, so under a French culture "05/03/2024" is
            ' read as 5 March 2024.
            entreeRapport.listeMessages.Add("La date de valeur " & segments(0) & " n'a pas pu être analysée")
            Return Nothing
        End If

        'Vérification de la date de mouvement
        If Date.TryParse(segments(1), ecr.DateOpe) = False Then
            entreeRapport.listeMessages.Add("La date d'opération " & segments(1) & " n'a pas pu être analysée")
            Return Nothing
        End If

        'Vérification du montant
        If Decimal.TryParse(segments(2), ecr.EcrMontantTransmis) = False Then
            ' The amount is also culture dependent; under a French culture "12,50" parses to 12.50
            ' while "12.50" may not.
            entreeRapport.listeMessages.Add("Le montant " & segments(2) & " n'a pas pu être analysé")
            Return Nothing
        End If

        'Stockage de la devise
        ecr.EcrDeviseTransmise = "EUR"

        'Montant d'origine
        If Decimal.TryParse(segments(4), ecr.EcrMontantOrigine) = False Then
            ' An empty or unreadable column 4 makes the original amount equal the transmitted one,
            ' e.g. ";;" after 12,50 gives 12.50 for both.
            ecr.EcrMontantOrigine = ecr.EcrMontantTransmis
        End If

        'Récupération du dos_code à partir du RIB
        Try
            ' Column 5 holds the RIB; a line with exactly 5 columns raises an index error here and
            ' lands in the same catch, so any exception during the account lookup rejects the
            ' line.
            ecr.RIB = segments(5)
            ecr.DosCode = gNVCComptesImport.GetValues(ecr.RIB)(0)
        Catch ex As Exception
            entreeRapport.listeMessages.Add("Le RIB " & ecr.RIB & " n'est pas connu de la SEv2 ou est inaccessible pour ce profil")
            Return Nothing
        End Try

        'Autres champs de l'écriture
        Try
            ' Columns 6 to 12 are read in order; if the line ends early, fields set before the
            ' missing column keep their values and the rest keep defaults, e.g. 10 columns set
            ' libellé, reference, piece number and code before segments(10) throws.
            ecr.EcrLibelle = segments(6)
            ecr.EcrRef = segments(7)
            ecr.EcrNumPiece = segments(8)
            ecr.EcrCodeOpe = segments(9)
            ecr.CodeOpeInterne = segments(10)
            ecr.EcrMotifRejet = segments(11)
            ecr.EcrEXO = segments(12)
            If segments.Length > 13 Then
                ' Column 13 is optional; a "|" in it encodes a line break in the complementary
                ' text.
                ecr.EcrCompl = segments(13).Replace("|", vbNewLine)
            End If
        Catch ex As Exception
            entreeRapport.listeMessages.Add("Un champ non critique de l'écriture n'a pas pu être analysé")
        End Try
        If ok = True Then
            Return ecr
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Reads the whole file into ListeEcritures and rap, and returns "OK" when at least one line
    ''' parsed, otherwise an error message for Importer to pass back.
    ''' </summary>
    Private Function analyserFichier(ByVal strCheminCompletFichierSrc As String) As String
        Dim strMessageErreur As String

        'Ouverture du fichier source
        rap = New List(Of EntreeRapportMeta)
        gRecapitulatif = New List(Of clsRecapRapport)
        ListeEcritures = New List(Of CLSEcriture)
        Dim i As Integer = -1
        ' StreamReader opened on a path uses UTF-8 by default, detecting a byte order mark if
        ' present.
        Using sr As New StreamReader(strCheminCompletFichierSrc)
            Dim entree As EntreeRapportMeta = Nothing
            While 1
                entree = New EntreeRapportMeta
                Try
                    Dim strLigne As String = ""
                    strLigne = sr.ReadLine()
                    ' ReadLine returns Nothing at end of file, but the VB = operator treats
                    ' Nothing and "" as equal, so an empty line also ends reading and any lines
                    ' after it are ignored.
                    If strLigne = Nothing Then
                        Exit While
                    End If
                    i += 1
                    If i = 0 Then
                        Continue While
                    End If

                    entree.intIndexLigne = i
                    entree.listeChampsValeurResultat.Add("nom_fichier", strCheminCompletFichierSrc)
                    If strLigne = Nothing Then
                        Exit While
                    End If

                    ' analyseLigne appends its messages directly to entree, which is passed ByRef.
                    Dim ecr As CLSEcriture = analyseLigne(strLigne, entree)
                    If Not IsNothing(ecr) Then
                        entree.isCorrect = True
                        entree.listeChampsValeurResultat.Add("RIB", ecr.RIB)
                        ' The report shows the original amount, which analyseLigne sets to the
                        ' transmitted amount when column 4 is absent.
                        entree.listeChampsValeurResultat.Add("Montant", ecr.EcrMontantOrigine)
                        entree.listeChampsValeurResultat.Add("Commentaire", "Enregistrement correctement inséré")
                        ' Only accepted entries are added, in file order, which keeps the
                        ' alignment Importer relies on.
                        ListeEcritures.Add(ecr)
                    Else
                        entree.isCorrect = False
                        entree.listeMessages.Add("Enregistrement non inséré")
                    End If
                    rap.Add(entree)

                Catch ex As Exception
                    ' Any exception stops reading altogether; the entry of the failing line is not
                    ' added, but earlier lines are kept.
                    Exit While
                End Try
            End While
        End Using

        'Test du contenu de ListeEcritures
        If ListeEcritures.Count = 0 Then
            ' Returned when no line at all was accepted, even if the file had lines.
            strMessageErreur = "Fichier d'écritures incorrect, aucune écriture n'a pu être analysée"
        Else
            strMessageErreur = "OK"
        End If

        Return strMessageErreur
    End Function

    ''' <summary>
    ''' Appends one tab-separated line per report entry, then one footer line of recap pairs, to the
    ''' report file.
    ''' </summary>
    Private Sub ecrireRapport()
        'Ouverture du fichier rapport
        Try
            ' Append mode with code page 1252, so each run adds after earlier reports in the same
            ' file.
            Using sw As New StreamWriter(gstrCheminRapportImportation, True, Encoding.GetEncoding(1252))
                '- Ecriture des lignes de corps
                Try
                    Dim indiceLigne As Integer = -1
                    For Each rapportLigne As EntreeRapportMeta In rap
                        indiceLigne += 1
                        Dim entree As StringBuilder = New StringBuilder()
                        ' Line layout: file name, four tabs, line index, RIB, amount, 1/0 status,
                        ' an empty column, comment, then the messages joined by "|".
                        entree.Append(rapportLigne.listeChampsValeurResultat.Item("nom_fichier")).Append(ControlChars.Tab & ControlChars.Tab & ControlChars.Tab & ControlChars.Tab)
                        entree.Append(rapportLigne.intIndexLigne).Append(ControlChars.Tab)
                        entree.Append(rapportLigne.listeChampsValeurResultat.Item("RIB")).Append(ControlChars.Tab)
                        entree.Append(rapportLigne.listeChampsValeurResultat.Item("Montant")).Append(ControlChars.Tab)
                        ' Reflects isCorrect after Importer has marked insert failures, not only
                        ' the parse result.
                        entree.Append(If(rapportLigne.isCorrect, "1", "0")).Append(ControlChars.Tab)
                        entree.Append(ControlChars.Tab)
                        entree.Append(rapportLigne.listeChampsValeurResultat.Item("Commentaire")).Append(ControlChars.Tab)

                        '--- Intégration des diverses erreurs rencontrées
                        For Each msg As String In rapportLigne.listeMessages
                            entree.Append(msg).Append("|")
                        Next
                        ' Removes the last appended character: the trailing "|" when there are
                        ' messages, otherwise the tab after the comment.
                        entree.Remove(entree.Length - 1, 1)
                        sw.WriteLine(entree.ToString())
                    Next
                Catch excCorpsRapport As Exception
                    ' A body failure is logged and stops the remaining body lines, but the footer
                    ' is still attempted.
                    wLog("Erreur 1 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & excCorpsRapport.Message & excCorpsRapport.StackTrace)
                End Try

                '- Ecriture des lignes de pied
                Try
                    Dim entreePied As StringBuilder = New StringBuilder()
                    ' Produces pairs such as "Nombre d'écritures prévisionnelles insérées:5#" on a
                    ' single line.
                    For Each infoComplementaire As clsRecapRapport In gRecapitulatif
                        entreePied.Append(infoComplementaire.cle).Append(":").Append(infoComplementaire.valeur).Append("#")
                    Next
                    sw.WriteLine(entreePied.ToString())
                Catch excPiedRapport As Exception
                    wLog("Erreur 2 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & excPiedRapport.Message & excPiedRapport.StackTrace)
                End Try
            End Using
        Catch exRapport As Exception
            wLog("Erreur 3 bloquante dans " & System.Reflection.MethodBase.GetCurrentMethod().Name & exRapport.Message & exRapport.StackTrace)
        End Try
        ' Logged whether or not the writes succeeded.
        wLog("Fin de l'écriture du rapport")
    End Sub

    ''' <summary>
    ''' Builds an Operation through the constructor that takes a parsed entry.
    ''' </summary>
    Public Function GenererOperation(ByVal ecr As CLSEcriture) As Operation
        Return New Operation(ecr)
    End Function

    ''' <summary>
    ''' One bank movement, built either from a parsed entry or at random, rendered as an "04" line
    ''' and optional "05" complementary lines.
    ''' </summary>
    Public Class Operation
        Public Montant As Decimal
        Public Libelle As String
        Public CodeOpe As String
        Public Reference As String
        Public DateEcriture As Date
        'Champ CodeBanque, CodeGuichet et NumeroCompte basés sur le champ RIB de l'écriture analysée
        Public CodeBanque As String
        Public CodeGuichet As String
        Public NumeroCompte As String
        Public Commentaire As String

        'Ecritures complémentaires
        Public Ecritures_Complementaires As New List(Of String)

        Public Sub New()
        End Sub

        'Constructeur avec paramètre venant du fichier
        Public Sub New(ByVal ecr As CLSEcriture)
            ' Copies the parsed fields; the account parts come from gListeComptes rather than from
            ' the RIB text read from the file.
            Me.CodeOpe = ecr.EcrCodeOpe
            Me.Montant = ecr.EcrMontantTransmis
            Me.DateEcriture = ecr.DateOpe
            Me.Reference = ecr.EcrRef
            Me.Libelle = ecr.EcrLibelle
            Dim strRIB As String = String.Empty
            ' gListeDosCode and gListeComptes are parallel lists, so a DosCode must appear in
            ' gListeDosCode; an index of -1 makes the next line throw.
            Dim i As Integer = gListeDosCode.IndexOf(ecr.DosCode)
            strRIB = gListeComptes(i)
            ' Fixed RIB slicing: characters 0-4, 5-9 and 10-20, so the account string needs at
            ' least 21 characters.
            Me.CodeBanque = strRIB.Substring(0, 5)
            Me.CodeGuichet = strRIB.Substring(5, 5)
            Me.NumeroCompte = strRIB.Substring(10, 11)
            Me.Commentaire = ecr.EcrCommentaire
            ' InfosComplementaires is "#"-separated; empty pieces are dropped, e.g. "A##B#" gives
            ' A and B.
            Dim comp As String() = ecr.InfosComplementaires.Split("#"c)
            For Each c As String In comp
                If c.Length > 0 Then
                    Me.Ecritures_Complementaires.Add(c)
                End If
            Next

        End Sub

        'Constructeur de l'objet opération à partir d'un dossier de compte
        'Champs du CB, CG et NC SEULEMENT, les autres champs sont générés
        Public Sub New(ByRef rnd As Random, ByVal dtEcriture As Date, ByVal strCB As String, ByVal strCG As String, ByVal strNC As String)

            'Génération du code opération et du montant
            Me.CodeOpe = ComblerString(GenererCodeOperation(rnd), True, "0", 2)
            ' rnd.Next(2)*2-1 is -1 or 1, so the raw amount lies between -15000 and 15000 at two
            ' decimals before MontantCorrect adjusts its sign for the code.
            Me.Montant = MontantCorrect(Me.CodeOpe, Math.Round((rnd.Next(2) * 2 - 1) * rnd.NextDouble * 15000, 2))

            Me.DateEcriture = dtEcriture

            ' RandomString yields 1 to 16 characters, left-padded with spaces to exactly 16.
            Me.Reference = ComblerString(RandomString(rnd, 16), True, " ", 16)

            'Génération du libellé
            Me.Libelle = TurboDLL.General.CutString(GenerationLibelle(rnd), 31)

            Me.CodeBanque = strCB
            Me.CodeGuichet = strCG
            Me.NumeroCompte = strNC

            ' Built like the libellé but neither padded nor cut.
            Me.Commentaire = GenerationCommentaire(rnd)

            ' Empty when gintNbOpeCommentaireMax is 0.
            Me.Ecritures_Complementaires = GenerationEcrituresComplementaires(rnd)
        End Sub

        ''' <summary>
        ''' Joins one or two words from lstLibelle, never repeating the previous word's index, then
        ''' right-aligns the result in 31 characters.
        ''' </summary>
        Private Function GenerationLibelle(ByRef rnd As Random) As String
            Dim nombre As Integer = rnd.Next(2) + 1
            Dim libelle As String = ""
            Dim oldi As Integer = -1
            For i = 1 To nombre
                If libelle.Length > 0 Then
                    libelle = libelle & " "
                End If
                ' This first draw is always replaced, because the Do loop draws at least once
                ' more; it repeats until the index differs from the previous word's.
                Dim index As Integer = rnd.Next(lstLibelle.Count)
                Do
                    index = rnd.Next(lstLibelle.Count)
                Loop Until index <> oldi
                oldi = index
                libelle = libelle & lstLibelle(index)
            Next
            ' Padding on the left right-aligns the label, e.g. "ACHAT" becomes 26 spaces then
            ' ACHAT.
            Return ComblerString(libelle, True, " ", 31)
        End Function

        ''' <summary>
        ''' Same word drawing as GenerationLibelle but without padding, so the length varies.
        ''' </summary>
        Private Function GenerationCommentaire(ByRef rnd As Random) As String
            Dim nombre As Integer = rnd.Next(2) + 1
            Dim commentaire As String = ""
            Dim oldi As Integer = -1
            For i = 1 To nombre
                If commentaire.Length > 0 Then
                    commentaire = commentaire & " "
                End If
                Dim index As Integer = rnd.Next(lstLibelle.Count)
                Do
                    index = rnd.Next(lstLibelle.Count)
                Loop Until index <> oldi
                oldi = index
                commentaire = commentaire & lstLibelle(index)
            Next
            Return commentaire
        End Function

        Private Function GenerationEcrituresComplementaires(ByRef rnd As Random) As List(Of String)
            ' A maximum of 0 disables complementary entries entirely.
            If gintNbOpeCommentaireMax = 0 Then
                Return New List(Of String)
            Else
                Dim result As New List(Of String)
                ' rnd.Next(max) gives 0 to max-1 and the loop runs from 0 to that value inclusive,
                ' so with a max of 3 there are 1 to 3 comments.
                Dim intNbEcrComp As Integer = rnd.Next(gintNbOpeCommentaireMax)
                For i As Integer = 0 To intNbEcrComp
                    result.Add(GenerationCommentaire(rnd))
                Next
                Return result
            End If
        End Function

        ''' <summary>
        ''' With a two-character CodeOpe and an account string of at least 21 characters the fields
        ''' add up to 120 characters: codes, currency, account, code, two dates, libellé, blanks,
        ''' signed amount and reference.
        ''' </summary>
        Public Overloads Function ToStringWithCompte(ByVal strCompte As String) As String
            Dim entree As StringBuilder = New StringBuilder()
            entree.Append("04").Append(strCompte.Substring(0, 5)).Append(New String(" "c, 4)).Append(strCompte.Substring(5, 5))
            entree.Append("EUR").Append("2").Append(" ").Append(strCompte.Substring(10, 11)).Append(Me.CodeOpe)
            ' DDMMYY built from the date; Substring(2, 2) of a four-digit year, so 5 March 2024
            ' gives "050324".
            entree.Append(String.Format("{0}{1}{2}", ComblerString(DateEcriture.Day.ToString(), True, "0", 2), ComblerString(DateEcriture.Month, True, "0", 2), ComblerString(DateEcriture.Year.ToString.Substring(2, 2), True, "0", 2)))

            entree.Append(New String(" "c, 2))
            ' The same date is written a second time after two blanks.
            entree.Append(String.Format("{0}{1}{2}", ComblerString(DateEcriture.Day.ToString(), True, "0", 2), ComblerString(DateEcriture.Month, True, "0", 2), ComblerString(DateEcriture.Year.ToString.Substring(2, 2), True, "0", 2)))
            entree.Append(ComblerString(TurboDLL.General.CutString(Me.Libelle, 31), True, " ", 31))
            entree.Append(New String(" "c, 2))
            entree.Append(New String(" "c, 7)) 'CodeFuture
            entree.Append(New String(" "c, 1)) 'Exo
            entree.Append(New String(" "c, 1)) 'DMO
            ' 13 digits with the last decimal removed, plus one sign-and-digit character, e.g.
            ' 1234.56 gives "0000000012345F".
            entree.Append(ComblerString(DecimalToString(Me.Montant), True, "0", 13) & CaractereDerniereDecimale(Me.Montant))
            entree.Append(ComblerString(Me.Reference, True, " ", 16))
            Return entree.ToString()
        End Function

        ''' <summary>
        ''' Complementary "05" line for one comment: the same account, code and date prefix, then
        ''' "LIB" and the text in a 70-character field, 120 characters in all for a two-character
        ''' code.
        ''' </summary>
        Public Function EcritureComplementaireToString(ByVal strEcrCompl As String, ByVal strCompte As String) As String
            Dim ecriture As StringBuilder = New StringBuilder()
            ecriture.Append("05").Append(strCompte.Substring(0, 5)).Append(New String(" "c, 4)).Append(strCompte.Substring(5, 5))
            ecriture.Append("EUR").Append("2").Append(" ").Append(strCompte.Substring(10, 11)).Append(Me.CodeOpe)
            ecriture.Append(String.Format("{0}{1}{2}", _
                                         ComblerString(Me.DateEcriture.Day.ToString(), True, "0", 2), _
                                         ComblerString(Me.DateEcriture.Month, True, "0", 2), _
                                         ComblerString(Me.DateEcriture.Year.ToString.Substring(2, 2), True, "0", 2)))
            ecriture.Append(New String(" "c, 5))
            ecriture.Append("LIB")
            ' False pads on the right, so the text is left-aligned; longer text is cut to 70
            ' characters.
            ecriture.Append(ComblerString(strEcrCompl, False, " ", 70))
            ecriture.Append(New String(" "c, 2))
            Return ecriture.ToString()
        End Function
    End Class

#End Region

#Region "Fonctions générales"

    ''' <summary>
    ''' Cuts the string to the maximum length keeping its leftmost characters, then pads it on the
    ''' chosen side; because the parameter is ByRef, a variable passed in is replaced by the result
    ''' as well.
    ''' </summary>
    Public Function ComblerString(ByRef strStringACombler As String, ByVal blnComblerAGauche As Boolean, ByVal strStringDeComblement As String, ByVal intTailleMaximumDeLaString As Integer) As String
        Dim intCompteur As Integer = 0
        Dim strTamponResultat As String = Nothing

        'Taille maximum de la chaîne à combler
        If strStringACombler.Length > intTailleMaximumDeLaString Then
            ' e.g. "ABCDEFG" with a maximum of 5 becomes "ABCDE" before any padding.
            strStringACombler = Microsoft.VisualBasic.Left(strStringACombler, intTailleMaximumDeLaString)
        End If

        'Sens du comblement
        If blnComblerAGauche Then
            'Comblement à gauche
            Dim intNombreRepetitionsStringACombler As Integer = intTailleMaximumDeLaString - strStringACombler.Length
            ' Repeats the pad string once per missing character, e.g. "7" with "0" and 2 gives
            ' "07"; a pad string longer than one character would overshoot the size.
            For intCompteur = 1 To intNombreRepetitionsStringACombler
                strTamponResultat += strStringDeComblement
            Next
            strTamponResultat += strStringACombler
            strStringACombler = strTamponResultat
        Else
            'Comblement à droite
            For intCompteur = strStringACombler.Length To intTailleMaximumDeLaString - 1
                ' Right padding appends until the length reaches the maximum, e.g. "AB" to 4 gives
                ' "AB  ".
                strStringACombler = strStringACombler & strStringDeComblement
            Next
        End If

        Return strStringACombler
    End Function

    ''' <summary>
    ''' Builds 1 to 16 characters from digits and uppercase letters; the length comes from rnd, not
    ''' from intLng.
    ''' </summary>
    Public Function RandomString(ByRef rnd As Random, Optional ByVal intLng As Integer = 15) As String
        Dim s As New StringBuilder
        For Char_idx As Integer = 0 To rnd.Next(16) + 1 - 1
            ' Codes 48 to 90 minus 58 to 64 leave "0"-"9" and "A"-"Z"; the first draw is always
            ' redrawn by the loop.
            Dim C As Integer = rnd.Next(48, 91)
            Do
                C = rnd.Next(48, 91)
            Loop Until C >= 48 AndAlso (C < 58 OrElse C > 64)
            s.Append(Char.ConvertFromUtf32(C))
        Next
        Return s.ToString()
    End Function

    ''' <summary>
    ''' Absolute value as integer digits followed by two truncated decimals, minus the final digit,
    ''' e.g. -1234.56 gives "123456" then "12345".
    ''' </summary>
    Public Function DecimalToString(ByVal decNb As Decimal) As String
        Dim strPartieEntiere As String = Math.Floor(Math.Abs(decNb)).ToString
        Dim strPartieDecimale As String = Decimal.Truncate(Math.Abs(decNb - Decimal.Truncate(decNb)) * 100)
        Dim strResultat As String = strPartieEntiere & ComblerString(strPartieDecimale, True, "0", 2)
        ' The dropped last digit is carried, together with the sign, by CaractereDerniereDecimale.
        strResultat = strResultat.Substring(0, strResultat.Length - 1)
        Return strResultat
    End Function

    ''' <summary>
    ''' Encodes the sign and last decimal digit of the same two-decimal string as one character,
    ''' e.g. 1234.56 has last digit 6 and gives "F".
    ''' </summary>
    Public Function CaractereDerniereDecimale(ByVal decNb As Decimal) As String
        Dim strPartieEntiere As String = Math.Floor(Math.Abs(decNb)).ToString
        Dim strPartieDecimale As String = Decimal.Truncate(Math.Abs(decNb - Decimal.Truncate(decNb)) * 100)
        Dim strTamponResultat As String = strPartieEntiere & ComblerString(strPartieDecimale, True, "0", 2)
        ' The last character is always a digit because both parts are built from non-negative
        ' numbers.
        Dim charLast As Integer = CInt(Char.GetNumericValue(strTamponResultat(strTamponResultat.Length - 1)))
        If decNb < 0 Then
            If charLast = 0 Then
                Return "}"
            Else
                ' Negative amounts: 1 to 9 map to "J" to "R" and 0 maps to "}", e.g. -1234.56
                ' gives "O".
                Return Char.ConvertFromUtf32(charLast + 73)
            End If
        Else
            If charLast = 0 Then
                Return "{"
            Else
                ' Positive amounts and zero: 1 to 9 map to "A" to "I" and 0 maps to "{".
                Return Char.ConvertFromUtf32(charLast + 64)
            End If
        End If
    End Function

    ''' <summary>
    ''' get the montant corrected regarding the CodeOpe
    ''' </summary>
    ''' <param name="strCodeOpe">The CODEOPE</param>
    ''' <param name="decMontant">The Montant</param>
    ''' <returns>the montant corrected if possible otherwise the original</returns>
    ''' <remarks></remarks>
    Public Function MontantCorrect(ByVal strCodeOpe As String, ByVal decMontant As Decimal) As Decimal
        'get the instance of the tableOperation
        RecupererCodeOperation()

        ' Without the OPERATION table the amount is left unchanged.
        If dvCodeOperation Is Nothing Then
            Return decMontant
        End If

        ' FindRows searches the view's sort column ECR_CODEOPE, so strCodeOpe must match the
        ' stored form, e.g. "07" rather than "7".
        Dim drvCodeOpe As DataRowView() = dvCodeOperation.FindRows(strCodeOpe)
        If drvCodeOpe.Length = 0 Then
            Return decMontant
        End If
        ' The DEBIT and CREDIT columns are converted to Boolean; a code allowing both directions
        ' keeps the drawn sign.
        If drvCodeOpe(0)("DEBIT") AndAlso drvCodeOpe(0)("CREDIT") Then
            ' Result is the same that  in original. 
            Return decMontant
        End If
        ' Credit-only codes force a positive amount, e.g. -12.50 becomes 12.50.
        If drvCodeOpe(0)("CREDIT") Then
            ' Montant must be positive
            Return Math.Abs(decMontant)
        End If
        ' Debit-only codes force a negative amount, e.g. 12.50 becomes -12.50.
        If drvCodeOpe(0)("DEBIT") Then
            ' montant must be negative
            Return -1 * Math.Abs(decMontant)
        End If
        ' Neither flag set: amount unchanged.
        Return decMontant

    End Function

    ''' <summary>
    ''' Loads the OPERATION table once into dvCodeOperation; if the database file is absent next to
    ''' the executable the view stays Nothing, callers fall back, and a later call tries again.
    ''' </summary>
    Private Sub RecupererCodeOperation()

        ' Once the view is loaded it is reused, so later changes to the table are not seen during
        ' this run.
        If dvCodeOperation Is Nothing AndAlso IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "SE_RalreRex.accdb")) Then

            Dim cn As OleDbConnection = Nothing
            Dim strBdd As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "SE_RalreRex.accdb") & ";Mode=" & 3 & ";Persist Security Info=False"
            cn = New OleDbConnection(strBdd)
            cn.Open()
            ' Sorting on ECR_CODEOPE is what makes FindRows in MontantCorrect work.
            dvCodeOperation = New DataView(RecupererDonneesBase("SELECT * FROM OPERATION", cn), "", "ECR_CODEOPE", DataViewRowState.CurrentRows)


            ' The data stays in memory in the view after the connection closes.
            cn.Close()

        End If

    End Sub
    ''' <summary>
    ''' Generate a CodeOpe regarding the avaibles "CodeOpe" in the Dabase
    ''' </summary>
    ''' <param name="rnd">The Random instance to use</param>
    ''' <returns>a string that is the CodeOpe</returns>
    ''' <remarks></remarks>
    Public Function GenererCodeOperation(ByVal rnd As Random) As String
        ' Picks a code from the cached OPERATION table, or a number when that table is
        ' unavailable.
        RecupererCodeOperation()

        If dvCodeOperation Is Nothing Then
            ' Fallback gives "1" to "99" without padding; the random Operation constructor pads it
            ' to two digits.
            Return (rnd.Next(99) + 1).ToString()
        End If
        ' Each row of the view has the same chance of being chosen.
        Return dvCodeOperation.Item(rnd.Next(dvCodeOperation.Count)).Item("ECR_CODEOPE")


    End Function

#End Region

End Module
